<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UINID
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UINID))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtBuilding1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtApartment1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtShop1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtHouse1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDistrict1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtRegion1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBlock1 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.BtnPreCode = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreCode = New DevExpress.XtraEditors.TextEdit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.txtBuilding1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApartment1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShop1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHouse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDistrict1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegion1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlock1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.txtPreCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.13953!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.86047!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 184.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 212.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 184.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 256.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 108.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtBuilding1, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtApartment1, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtShop1, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHouse1, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDistrict1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRegion1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBlock1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SimpleButton6, 7, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1474, 84)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txtBuilding1
        '
        Me.txtBuilding1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBuilding1.EditValue = ""
        Me.txtBuilding1.Location = New System.Drawing.Point(730, 7)
        Me.txtBuilding1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBuilding1.Name = "txtBuilding1"
        Me.txtBuilding1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBuilding1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuilding1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtBuilding1.Properties.Appearance.Options.UseBackColor = True
        Me.txtBuilding1.Properties.Appearance.Options.UseFont = True
        Me.txtBuilding1.Properties.Appearance.Options.UseForeColor = True
        Me.txtBuilding1.Properties.NullText = "شماره شناسایی کارت را وارد کنید"
        Me.txtBuilding1.Size = New System.Drawing.Size(179, 67)
        Me.txtBuilding1.TabIndex = 4
        Me.txtBuilding1.ToolTip = "ساختمان"
        '
        'txtApartment1
        '
        Me.txtApartment1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtApartment1.EditValue = ""
        Me.txtApartment1.Location = New System.Drawing.Point(920, 7)
        Me.txtApartment1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtApartment1.Name = "txtApartment1"
        Me.txtApartment1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtApartment1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApartment1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtApartment1.Properties.Appearance.Options.UseBackColor = True
        Me.txtApartment1.Properties.Appearance.Options.UseFont = True
        Me.txtApartment1.Properties.Appearance.Options.UseForeColor = True
        Me.txtApartment1.Properties.NullText = "شماره شناسایی کارت را وارد کنید"
        Me.txtApartment1.Size = New System.Drawing.Size(176, 67)
        Me.txtApartment1.TabIndex = 5
        Me.txtApartment1.ToolTip = "آپارتمان"
        '
        'txtShop1
        '
        Me.txtShop1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtShop1.EditValue = ""
        Me.txtShop1.Location = New System.Drawing.Point(1107, 7)
        Me.txtShop1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtShop1.Name = "txtShop1"
        Me.txtShop1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtShop1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShop1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtShop1.Properties.Appearance.Options.UseBackColor = True
        Me.txtShop1.Properties.Appearance.Options.UseFont = True
        Me.txtShop1.Properties.Appearance.Options.UseForeColor = True
        Me.txtShop1.Size = New System.Drawing.Size(248, 67)
        Me.txtShop1.TabIndex = 6
        Me.txtShop1.ToolTip = "صنف"
        '
        'txtHouse1
        '
        Me.txtHouse1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHouse1.EditValue = ""
        Me.txtHouse1.Location = New System.Drawing.Point(515, 7)
        Me.txtHouse1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHouse1.Name = "txtHouse1"
        Me.txtHouse1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtHouse1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHouse1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtHouse1.Properties.Appearance.Options.UseBackColor = True
        Me.txtHouse1.Properties.Appearance.Options.UseFont = True
        Me.txtHouse1.Properties.Appearance.Options.UseForeColor = True
        Me.txtHouse1.Properties.NullText = "شماره شناسایی کارت را وارد کنید"
        Me.txtHouse1.Size = New System.Drawing.Size(204, 67)
        Me.txtHouse1.TabIndex = 3
        Me.txtHouse1.ToolTip = "ملک"
        '
        'txtDistrict1
        '
        Me.txtDistrict1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDistrict1.EditValue = ""
        Me.txtDistrict1.Location = New System.Drawing.Point(7, 7)
        Me.txtDistrict1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDistrict1.Name = "txtDistrict1"
        Me.txtDistrict1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDistrict1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistrict1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtDistrict1.Properties.Appearance.Options.UseBackColor = True
        Me.txtDistrict1.Properties.Appearance.Options.UseFont = True
        Me.txtDistrict1.Properties.Appearance.Options.UseForeColor = True
        Me.txtDistrict1.Properties.NullText = "شماره شناسایی کارت را وارد کنید"
        Me.txtDistrict1.Size = New System.Drawing.Size(112, 67)
        Me.txtDistrict1.TabIndex = 0
        Me.txtDistrict1.ToolTip = "منطقه"
        '
        'txtRegion1
        '
        Me.txtRegion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRegion1.EditValue = ""
        Me.txtRegion1.Location = New System.Drawing.Point(130, 7)
        Me.txtRegion1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRegion1.Name = "txtRegion1"
        Me.txtRegion1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRegion1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegion1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtRegion1.Properties.Appearance.Options.UseBackColor = True
        Me.txtRegion1.Properties.Appearance.Options.UseFont = True
        Me.txtRegion1.Properties.Appearance.Options.UseForeColor = True
        Me.txtRegion1.Properties.NullText = "شماره شناسایی کارت را وارد کنید"
        Me.txtRegion1.Size = New System.Drawing.Size(187, 67)
        Me.txtRegion1.TabIndex = 1
        Me.txtRegion1.ToolTip = "حوزه"
        '
        'txtBlock1
        '
        Me.txtBlock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBlock1.EditValue = ""
        Me.txtBlock1.Location = New System.Drawing.Point(328, 7)
        Me.txtBlock1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBlock1.Name = "txtBlock1"
        Me.txtBlock1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBlock1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlock1.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtBlock1.Properties.Appearance.Options.UseBackColor = True
        Me.txtBlock1.Properties.Appearance.Options.UseFont = True
        Me.txtBlock1.Properties.Appearance.Options.UseForeColor = True
        Me.txtBlock1.Properties.NullText = "شماره شناسایی کارت را وارد کنید"
        Me.txtBlock1.Size = New System.Drawing.Size(176, 67)
        Me.txtBlock1.TabIndex = 2
        Me.txtBlock1.ToolTip = "حوزه"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton6.Image = CType(resources.GetObject("SimpleButton6.Image"), System.Drawing.Image)
        Me.SimpleButton6.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(1366, 7)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(101, 71)
        Me.SimpleButton6.TabIndex = 7
        Me.SimpleButton6.ToolTip = "پنج گردش نمایش داده شود"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.BtnPreCode)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.txtPreCode)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1474, 176)
        Me.SplitContainerControl1.SplitterPosition = 84
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'BtnPreCode
        '
        Me.BtnPreCode.Appearance.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnPreCode.Appearance.Options.UseFont = True
        Me.BtnPreCode.Image = CType(resources.GetObject("BtnPreCode.Image"), System.Drawing.Image)
        Me.BtnPreCode.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnPreCode.Location = New System.Drawing.Point(923, 0)
        Me.BtnPreCode.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPreCode.Name = "BtnPreCode"
        Me.BtnPreCode.Size = New System.Drawing.Size(96, 80)
        Me.BtnPreCode.TabIndex = 9
        Me.BtnPreCode.ToolTip = "پنج گردش نمایش داده شود"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(400, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(188, 33)
        Me.LabelControl1.TabIndex = 15
        Me.LabelControl1.Text = "شمــاره پرونده"
        '
        'txtPreCode
        '
        Me.txtPreCode.EnterMoveNextControl = True
        Me.txtPreCode.Location = New System.Drawing.Point(605, 10)
        Me.txtPreCode.Name = "txtPreCode"
        Me.txtPreCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPreCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.txtPreCode.Size = New System.Drawing.Size(307, 55)
        Me.txtPreCode.TabIndex = 8
        '
        'UINID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UINID"
        Me.Size = New System.Drawing.Size(1474, 176)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.txtBuilding1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApartment1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShop1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHouse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDistrict1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegion1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlock1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.txtPreCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtDistrict1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRegion1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBlock1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBuilding1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtApartment1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtShop1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHouse1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtPreCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnPreCode As DevExpress.XtraEditors.SimpleButton

End Class
