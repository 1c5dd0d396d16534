<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UISearchCodePlan
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UISearchCodePlan))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TxtCodeplan = New DevExpress.XtraEditors.ButtonEdit
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DigiPad = New DevExpress.XtraBars.Docking.DockPanel
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer
        Me.UiKeyPad1 = New UIKeyPad
        CType(Me.TxtCodeplan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DigiPad.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(392, 7)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(92, 36)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "مبلغ"
        '
        'TxtCodeplan
        '
        Me.TxtCodeplan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCodeplan.EditValue = "0"
        Me.TxtCodeplan.Location = New System.Drawing.Point(3, 4)
        Me.TxtCodeplan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCodeplan.Name = "TxtCodeplan"
        Me.TxtCodeplan.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCodeplan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodeplan.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.TxtCodeplan.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCodeplan.Properties.Appearance.Options.UseFont = True
        Me.TxtCodeplan.Properties.Appearance.Options.UseForeColor = True
        Me.TxtCodeplan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 50, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("TxtCodeplan.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 60, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("TxtCodeplan.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.TxtCodeplan.Properties.Mask.EditMask = "n0"
        Me.TxtCodeplan.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtCodeplan.Properties.Mask.SaveLiteral = False
        Me.TxtCodeplan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtCodeplan.Size = New System.Drawing.Size(381, 47)
        Me.TxtCodeplan.TabIndex = 4
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DigiPad})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DigiPad
        '
        Me.DigiPad.Controls.Add(Me.DockPanel1_Container)
        Me.DigiPad.Dock = DevExpress.XtraBars.Docking.DockingStyle.Float
        Me.DigiPad.FloatLocation = New System.Drawing.Point(160, 102)
        Me.DigiPad.FloatSize = New System.Drawing.Size(346, 395)
        Me.DigiPad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigiPad.ID = New System.Guid("f1cb70f7-3894-48d5-bf3b-cf580985e2d7")
        Me.DigiPad.Location = New System.Drawing.Point(-32768, -32768)
        Me.DigiPad.Name = "DigiPad"
        Me.DigiPad.OriginalSize = New System.Drawing.Size(200, 200)
        Me.DigiPad.SavedIndex = 0
        Me.DigiPad.Size = New System.Drawing.Size(346, 395)
        Me.DigiPad.Text = "صفحه ارقام"
        Me.DigiPad.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.UiKeyPad1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(2, 24)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(342, 369)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'UiKeyPad1
        '
        Me.UiKeyPad1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UiKeyPad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiKeyPad1.Location = New System.Drawing.Point(0, 0)
        Me.UiKeyPad1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UiKeyPad1.Name = "UiKeyPad1"
        Me.UiKeyPad1.Size = New System.Drawing.Size(342, 369)
        Me.UiKeyPad1.TabIndex = 0
        '
        'UISearchCodePlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TxtCodeplan)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UISearchCodePlan"
        Me.Size = New System.Drawing.Size(505, 57)
        CType(Me.TxtCodeplan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DigiPad.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCodeplan As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DigiPad As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents UiKeyPad1 As BelveLix.UIKeyPad

End Class
