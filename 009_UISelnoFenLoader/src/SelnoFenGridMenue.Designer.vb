<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelnoFenGridMenue
    Inherits System.Windows.Forms.ContextMenuStrip

    'کلاس بازنویسی برای حذف مورد فهرست حذف شونده اصلاح گردد.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'لازمه پشتیبانی از مولفه Windows Form ]
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'این فراخوانی توسط طراح مولفه Windows Form ]مورد نیاز است.
        InitializeComponent()

    End Sub

    'Dispose برای پاک کردن فهرست مولفه ها توسط فرم بازنویسی شده است. ]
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

    'لازمه طراح مولفه Windows Form ]
    Private components As System.ComponentModel.IContainer

    'توجه: روش زیر برای طراح مولفه Windows Form ]مورد نیاز است.
    'اصلاح آن با استفاده از طراح مولفه Windows Form ]ممکن است.
    'کد ویرایشگر را با استفاده از آن اصلاح نکنید.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelnoFenGridMenue))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1GroupPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2deletecolumn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3columnchoser = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4fit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1ClaerFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemfilter = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSUM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1GroupPanel, Me.ToolStripMenuItem2deletecolumn, Me.ToolStripMenuItem3columnchoser, Me.ToolStripMenuItem4fit, Me.ToolStripMenuItem1ClaerFilter, Me.ToolStripMenuItemfilter, Me.ToolStripMenuItemSUM, Me.ToolStripSeparator1, Me.ToolStripMenuItemPrint, Me.ToolStripMenuItemExcel})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 186)
        Me.ContextMenuStrip1.Text = "منو"
        '
        'ToolStripMenuItem1GroupPanel
        '
        Me.ToolStripMenuItem1GroupPanel.CheckOnClick = True
        Me.ToolStripMenuItem1GroupPanel.Image = CType(resources.GetObject("ToolStripMenuItem1GroupPanel.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1GroupPanel.Name = "ToolStripMenuItem1GroupPanel"
        Me.ToolStripMenuItem1GroupPanel.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem1GroupPanel.Text = "نمایش ناحیه گروهبندی"
        '
        'ToolStripMenuItem2deletecolumn
        '
        Me.ToolStripMenuItem2deletecolumn.Image = CType(resources.GetObject("ToolStripMenuItem2deletecolumn.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2deletecolumn.Name = "ToolStripMenuItem2deletecolumn"
        Me.ToolStripMenuItem2deletecolumn.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem2deletecolumn.Text = "حذف ستون"
        Me.ToolStripMenuItem2deletecolumn.Visible = False
        '
        'ToolStripMenuItem3columnchoser
        '
        Me.ToolStripMenuItem3columnchoser.Image = CType(resources.GetObject("ToolStripMenuItem3columnchoser.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3columnchoser.Name = "ToolStripMenuItem3columnchoser"
        Me.ToolStripMenuItem3columnchoser.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem3columnchoser.Text = "افزودن ستون"
        '
        'ToolStripMenuItem4fit
        '
        Me.ToolStripMenuItem4fit.Image = CType(resources.GetObject("ToolStripMenuItem4fit.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4fit.Name = "ToolStripMenuItem4fit"
        Me.ToolStripMenuItem4fit.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem4fit.Text = "تناسب اندازه ستونها"
        '
        'ToolStripMenuItem1ClaerFilter
        '
        Me.ToolStripMenuItem1ClaerFilter.Image = CType(resources.GetObject("ToolStripMenuItem1ClaerFilter.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1ClaerFilter.Name = "ToolStripMenuItem1ClaerFilter"
        Me.ToolStripMenuItem1ClaerFilter.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem1ClaerFilter.Text = "حذف کلیه فیلترها"
        '
        'ToolStripMenuItemfilter
        '
        Me.ToolStripMenuItemfilter.CheckOnClick = True
        Me.ToolStripMenuItemfilter.Image = CType(resources.GetObject("ToolStripMenuItemfilter.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemfilter.Name = "ToolStripMenuItemfilter"
        Me.ToolStripMenuItemfilter.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemfilter.Text = "نمایش نوار جستجو"
        '
        'ToolStripMenuItemSUM
        '
        Me.ToolStripMenuItemSUM.Name = "ToolStripMenuItemSUM"
        Me.ToolStripMenuItemSUM.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemSUM.Text = "نمایش مجموع"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(187, 6)
        '
        'ToolStripMenuItemPrint
        '
        Me.ToolStripMenuItemPrint.Image = CType(resources.GetObject("ToolStripMenuItemPrint.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemPrint.Name = "ToolStripMenuItemPrint"
        Me.ToolStripMenuItemPrint.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemPrint.Text = "چاپ"
        '
        'ToolStripMenuItemExcel
        '
        Me.ToolStripMenuItemExcel.Image = CType(resources.GetObject("ToolStripMenuItemExcel.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemExcel.Name = "ToolStripMenuItemExcel"
        Me.ToolStripMenuItemExcel.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemExcel.Text = "خروجی اکسل"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1GroupPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2deletecolumn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3columnchoser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4fit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemfilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1ClaerFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSUM As System.Windows.Forms.ToolStripMenuItem

End Class
