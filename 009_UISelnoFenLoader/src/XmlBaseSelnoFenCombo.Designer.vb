<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XmlBaseSelnoFenCombo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XmlBaseSelnoFenCombo))
        Me.ComboData = New System.Windows.Forms.ComboBox
        Me.TxtEntityCode = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtinfo = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ComboData
        '
        Me.ComboData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboData.FormattingEnabled = True
        Me.ComboData.Location = New System.Drawing.Point(45, 2)
        Me.ComboData.Name = "ComboData"
        Me.ComboData.Size = New System.Drawing.Size(173, 21)
        Me.ComboData.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ComboData, "از ليست انتخاب كنيد")
        '
        'TxtEntityCode
        '
        Me.TxtEntityCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEntityCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEntityCode.Location = New System.Drawing.Point(221, 2)
        Me.TxtEntityCode.Name = "TxtEntityCode"
        Me.TxtEntityCode.Size = New System.Drawing.Size(32, 21)
        Me.TxtEntityCode.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtEntityCode, "كد را جهت جستجو وارد كنيد")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(2, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 25)
        Me.Button2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button2, "جهت عمليات تعريف مورد كليك كنيد")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.Navy
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "توجه"
        '
        'txtinfo
        '
        Me.txtinfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtinfo.ForeColor = System.Drawing.Color.Navy
        Me.txtinfo.Location = New System.Drawing.Point(45, 2)
        Me.txtinfo.Name = "txtinfo"
        Me.txtinfo.ReadOnly = True
        Me.txtinfo.Size = New System.Drawing.Size(173, 21)
        Me.txtinfo.TabIndex = 4
        Me.txtinfo.Text = "ندارد"
        Me.ToolTip1.SetToolTip(Me.txtinfo, "شماره لمينت")
        Me.txtinfo.Visible = False
        '
        'XmlBaseSelnoFenCombo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.txtinfo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TxtEntityCode)
        Me.Controls.Add(Me.ComboData)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "XmlBaseSelnoFenCombo"
        Me.Size = New System.Drawing.Size(255, 26)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboData As System.Windows.Forms.ComboBox
    Friend WithEvents TxtEntityCode As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtinfo As System.Windows.Forms.TextBox

End Class
