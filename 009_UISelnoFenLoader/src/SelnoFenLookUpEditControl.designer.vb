<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelnoFenLookUpEditControl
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Lbl = New DevExpress.XtraEditors.LabelControl
        Me.UiSelnoFenLookUpEdit1 = New UISelnoFenLoader.UISelnoFenLookUpEdit
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UiSelnoFenLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UiSelnoFenLookUpEdit1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Lbl)
        Me.SplitContainer1.Size = New System.Drawing.Size(318, 20)
        Me.SplitContainer1.SplitterDistance = 231
        Me.SplitContainer1.TabIndex = 0
        '
        'Lbl
        '
        Me.Lbl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Lbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbl.Location = New System.Drawing.Point(0, 0)
        Me.Lbl.Name = "Lbl"
        Me.Lbl.Size = New System.Drawing.Size(83, 20)
        Me.Lbl.TabIndex = 0
        Me.Lbl.Text = ":عنوان موضوع"
        '
        'UiSelnoFenLookUpEdit1
        '
        Me.UiSelnoFenLookUpEdit1.DisplayMemeber = Nothing
        Me.UiSelnoFenLookUpEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiSelnoFenLookUpEdit1.FunctionName = Nothing
        Me.UiSelnoFenLookUpEdit1.Location = New System.Drawing.Point(0, 0)
        Me.UiSelnoFenLookUpEdit1.Name = "UiSelnoFenLookUpEdit1"
        Me.UiSelnoFenLookUpEdit1.ObjectName = Nothing
        Me.UiSelnoFenLookUpEdit1.ObjectNameForList = Nothing
        Me.UiSelnoFenLookUpEdit1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.UiSelnoFenLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.UiSelnoFenLookUpEdit1.Properties.NullText = ""
        Me.UiSelnoFenLookUpEdit1.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
        Me.UiSelnoFenLookUpEdit1.SelectedValue = Nothing
        Me.UiSelnoFenLookUpEdit1.Size = New System.Drawing.Size(231, 20)
        Me.UiSelnoFenLookUpEdit1.TabIndex = 1
        Me.UiSelnoFenLookUpEdit1.ValueMember = Nothing
        '
        'SelnoFenLookUpEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "SelnoFenLookUpEditControl"
        Me.Size = New System.Drawing.Size(318, 20)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UiSelnoFenLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Lbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiSelnoFenLookUpEdit1 As UISelnoFenLoader.UISelnoFenLookUpEdit

End Class
