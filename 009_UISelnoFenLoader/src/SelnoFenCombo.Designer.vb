<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelnoFenCombo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelnoFenCombo))
        Me.ComboData = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtEntityCode = New DevExpress.XtraEditors.TextEdit()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TxtEntityCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboData
        '
        Me.ComboData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ComboData.FormattingEnabled = True
        Me.ComboData.Location = New System.Drawing.Point(28, 0)
        Me.ComboData.Name = "ComboData"
        Me.ComboData.Size = New System.Drawing.Size(166, 21)
        Me.ComboData.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 22)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "جهت نمایش لیست کلیک کنید")
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TxtEntityCode
        '
        Me.TxtEntityCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.TxtEntityCode.EditValue = "0"
        Me.TxtEntityCode.Location = New System.Drawing.Point(196, 0)
        Me.TxtEntityCode.Name = "TxtEntityCode"
        Me.TxtEntityCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEntityCode.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtEntityCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEntityCode.Properties.Appearance.Options.UseForeColor = True
        Me.TxtEntityCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.TxtEntityCode.Properties.Mask.EditMask = "n0"
        Me.TxtEntityCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtEntityCode.Size = New System.Drawing.Size(35, 20)
        Me.TxtEntityCode.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtEntityCode, "(ESc} کد مربوطه راوارد کنید وکلید اینتر را بزنید در صورت تمایل به نمایش همه موارد" & _
                " کلید زیر را بزنید")
        Me.TxtEntityCode.ToolTip = "(ESc} کد مربوطه راوارد کنید وکلید اینتر را بزنید در صورت تمایل به نمایش همه موارد" & _
            " کلید زیر را بزنید"
        Me.TxtEntityCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.TxtEntityCode.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        '
        'SelnoFenCombo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.TxtEntityCode)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboData)
        Me.Name = "SelnoFenCombo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(231, 22)
        CType(Me.TxtEntityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboData As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TxtEntityCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
