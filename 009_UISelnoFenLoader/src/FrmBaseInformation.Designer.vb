<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBaseInformation
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DNS = New BinderControls.SelnoFenBinderControls()
        Me.Grd = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.PnlItems = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.Buttonpanel1 = New UISelnoFenLoader.Buttonpanel()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlItems.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DNS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Grd)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SimpleButton2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PnlItems)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Buttonpanel1)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(745, 454)
        Me.SplitContainer1.SplitterDistance = 278
        Me.SplitContainer1.TabIndex = 1
        '
        'DNS
        '
        Me.DNS.AssemblyPath = "c:\Program Files\Microsoft Visual Studio 10.0\Common7\IDE"
        Me.DNS.CurrentDataContext = Nothing
        Me.DNS.FormObject = Me
        Me.DNS.Location = New System.Drawing.Point(34, 3)
        Me.DNS.Name = "DNS"
        Me.DNS.Size = New System.Drawing.Size(29, 29)
        Me.DNS.TabIndex = 14
        Me.DNS.Visible = False
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.MainView = Me.GridView1
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(745, 278)
        Me.Grd.TabIndex = 0
        Me.Grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Options.UseTextOptions = True
        Me.GridView1.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridView1.GridControl = Me.Grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "شرح"
        Me.GridColumn1.FieldName = "Description"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 529
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "كد"
        Me.GridColumn2.FieldName = "EntityCode"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 195
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.Grd
        Me.GridView2.Name = "GridView2"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 99)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 2
        Me.SimpleButton2.Text = "خروج"
        '
        'PnlItems
        '
        Me.PnlItems.Controls.Add(Me.LabelControl2)
        Me.PnlItems.Controls.Add(Me.txtDescription)
        Me.PnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlItems.Location = New System.Drawing.Point(0, 0)
        Me.PnlItems.Name = "PnlItems"
        Me.PnlItems.Size = New System.Drawing.Size(745, 93)
        Me.PnlItems.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(663, 15)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = ":توضیحات"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.EnterMoveNextControl = True
        Me.txtDescription.Location = New System.Drawing.Point(27, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Red
        Me.txtDescription.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtDescription.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtDescription.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescription.Size = New System.Drawing.Size(630, 20)
        Me.txtDescription.TabIndex = 3
        '
        'Buttonpanel1
        '
        Me.Buttonpanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Buttonpanel1.DeleteAction = True
        Me.Buttonpanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Buttonpanel1.EditAction = True
        Me.Buttonpanel1.Location = New System.Drawing.Point(0, 93)
        Me.Buttonpanel1.Name = "Buttonpanel1"
        Me.Buttonpanel1.NewAction = True
        Me.Buttonpanel1.Size = New System.Drawing.Size(745, 79)
        Me.Buttonpanel1.TabIndex = 1
        '
        'FrmBaseInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 454)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "FrmBaseInformation"
        Me.Text = "FrmBaseInfo"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlItems.ResumeLayout(False)
        Me.PnlItems.PerformLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Public WithEvents PnlItems As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Buttonpanel1 As Buttonpanel
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DNS As BinderControls.SelnoFenBinderControls
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
