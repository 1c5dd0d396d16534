<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UIEntityCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UIEntityCode))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEntityCode = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtEntityCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(4, -1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 24)
        Me.Button2.TabIndex = 41
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(168, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "كد:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEntityCode
        '
        Me.txtEntityCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEntityCode.EditValue = ""
        Me.txtEntityCode.EnterMoveNextControl = True
        Me.txtEntityCode.Location = New System.Drawing.Point(47, 1)
        Me.txtEntityCode.Name = "txtEntityCode"
        Me.txtEntityCode.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.txtEntityCode.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtEntityCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtEntityCode.Properties.Appearance.Options.UseForeColor = True
        Me.txtEntityCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEntityCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEntityCode.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtEntityCode.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEntityCode.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtEntityCode.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEntityCode.Size = New System.Drawing.Size(115, 20)
        Me.txtEntityCode.TabIndex = 39
        '
        'UIEntityCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtEntityCode)
        Me.Name = "UIEntityCode"
        Me.Size = New System.Drawing.Size(193, 23)
        CType(Me.txtEntityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEntityCode As DevExpress.XtraEditors.TextEdit

End Class
