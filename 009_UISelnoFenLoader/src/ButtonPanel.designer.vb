<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Buttonpanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Buttonpanel))
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.Editpanel = New System.Windows.Forms.Panel()
        Me.CmdCancle = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.Editpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(367, 8)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(75, 37)
        Me.cmdNew.TabIndex = 0
        Me.cmdNew.Text = "جديد"
        '
        'Editpanel
        '
        Me.Editpanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Editpanel.Controls.Add(Me.CmdCancle)
        Me.Editpanel.Controls.Add(Me.CmdSave)
        Me.Editpanel.Location = New System.Drawing.Point(3, 4)
        Me.Editpanel.Name = "Editpanel"
        Me.Editpanel.Size = New System.Drawing.Size(190, 49)
        Me.Editpanel.TabIndex = 2
        Me.Editpanel.Visible = False
        '
        'CmdCancle
        '
        Me.CmdCancle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCancle.Image = CType(resources.GetObject("CmdCancle.Image"), System.Drawing.Image)
        Me.CmdCancle.Location = New System.Drawing.Point(7, 6)
        Me.CmdCancle.Name = "CmdCancle"
        Me.CmdCancle.Size = New System.Drawing.Size(75, 37)
        Me.CmdCancle.TabIndex = 5
        Me.CmdCancle.Text = "لغو"
        '
        'CmdSave
        '
        Me.CmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdSave.Image = CType(resources.GetObject("CmdSave.Image"), System.Drawing.Image)
        Me.CmdSave.Location = New System.Drawing.Point(107, 6)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(75, 37)
        Me.CmdSave.TabIndex = 4
        Me.CmdSave.Text = "ذخيره"
        '
        'CmdEdit
        '
        Me.CmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEdit.Image = CType(resources.GetObject("CmdEdit.Image"), System.Drawing.Image)
        Me.CmdEdit.Location = New System.Drawing.Point(286, 8)
        Me.CmdEdit.Name = "CmdEdit"
        Me.CmdEdit.Size = New System.Drawing.Size(75, 37)
        Me.CmdEdit.TabIndex = 3
        Me.CmdEdit.Text = "ويرايش"
        '
        'CmdDelete
        '
        Me.CmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdDelete.Image = CType(resources.GetObject("CmdDelete.Image"), System.Drawing.Image)
        Me.CmdDelete.Location = New System.Drawing.Point(205, 8)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(75, 37)
        Me.CmdDelete.TabIndex = 4
        Me.CmdDelete.Text = "حذف"
        '
        'Buttonpanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CmdDelete)
        Me.Controls.Add(Me.CmdEdit)
        Me.Controls.Add(Me.Editpanel)
        Me.Controls.Add(Me.cmdNew)
        Me.Name = "Buttonpanel"
        Me.Size = New System.Drawing.Size(445, 53)
        Me.Editpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Editpanel As System.Windows.Forms.Panel
    Friend WithEvents CmdCancle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdDelete As DevExpress.XtraEditors.SimpleButton

End Class
