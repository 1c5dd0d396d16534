''' <summary>
''' Drives a New/Edit/Delete/Save/Cancel button bar through a mode kept in Opretion, and reports
''' clicks to the host through events. New and Edit switch to an entry mode that shows Editpanel and
''' disables the three action buttons. Save and Cancel hide Editpanel, re-enable the buttons and
''' reapply the permission flags from the object given to UISecurity. Save passes out the mode that
''' was active, so the host can tell an insert from an update. The host can also set or reset the
''' mode with SetAction, InValid and SuccessFullOpertion.
''' </summary>
Public Class Buttonpanel
    Public Event ClickNew()
    Public Event ClickEdit()
    Public Event ClickDelete()
    Public Event ClickSave(ByVal Opretion As Type)
    Public Event ClickCancle()
    Public Opretion As Type
    Dim objBiz As Object
    ''' <summary>
    ''' Sets each button's Enabled from late-bound insertproperty, updateproperty and deleteproperty
    ''' members, and keeps the object so later restores can reapply it. If a member is missing or
    ''' throws, the exception is swallowed and the buttons after it keep their state.
    ''' </summary>
    Public Sub UISecurity(ByVal objBiz As Object)
        Me.objBiz = objBiz
        Try
            cmdNew.Enabled = objBiz.insertproperty
            CmdEdit.Enabled = objBiz.updateproperty
            CmdDelete.Enabled = objBiz.deleteproperty

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' After Save, Editpanel is hidden but Opretion still holds NewOne or EditOne, so replaying the
    ''' matching click shows the panel again and re-raises ClickNew or ClickEdit.
    ''' </summary>
    Public Sub InValid()
        If Opretion = Type.NewOne Then
            cmdNew_Click(Me, Nothing)
        ElseIf Opretion = Type.EditOne Then
            cmdedit_Click(Me, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Only the mode is reset; buttons stay as EndSave left them.
    ''' </summary>
    Public Sub SuccessFullOpertion()
        Opretion = Type.ShowData

    End Sub
    Private Sub Buttonpanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Opretion = Type.ShowData

    End Sub

    Private Sub NewMode()
        Opretion = Type.NewOne

        Editpanel.Visible = True
        CmdEdit.Enabled = False
        CmdDelete.Enabled = False
        cmdNew.Enabled = False
    End Sub

    Private Sub EditMode()
        Opretion = Type.EditOne
        CmdEdit.Enabled = False
        CmdEdit.Enabled = False
        CmdDelete.Enabled = False
        cmdNew.Enabled = False
        Editpanel.Visible = True
    End Sub

    Private Sub ShowMode()
        Opretion = Type.ShowData
        CmdEdit.Enabled = True
        CmdDelete.Enabled = True
        cmdNew.Enabled = True
        ' The blanket enable above is narrowed again, so a button the object forbids stays
        ' disabled.
        If objBiz IsNot Nothing Then UISecurity(objBiz)
        Editpanel.Visible = False
    End Sub

    Public Sub SetAction(ByVal POpretion As Type)
        If POpretion = Type.NewOne Then
            NewMode()
        ElseIf POpretion = Type.EditOne Then
            EditMode()
        Else
            ShowMode()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Opretion = Type.NewOne
        SetAction(Opretion)
        ' NewMode has just shown Editpanel, so New stays disabled.
        cmdNew.Enabled = Not Editpanel.Visible
        RaiseEvent ClickNew()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        Opretion = Type.EditOne
        SetAction(Opretion)
        RaiseEvent ClickEdit()
    End Sub

    ''' <summary>
    ''' Only a Yes answer sets DeleteOne and raises ClickDelete; the panel and buttons are left
    ''' unchanged.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        If MsgBox("آيا مطمئن به حذف مورد انتخابي هستيد؟", MsgBoxStyle.YesNo, "توجه") = MsgBoxResult.Yes Then
            Opretion = Type.DeleteOne
            RaiseEvent ClickDelete()
        End If
    End Sub
    Public Sub EndSave()
        Editpanel.Visible = False
        CmdDelete.Enabled = True
        CmdEdit.Enabled = True
        cmdNew.Enabled = True
        If objBiz IsNot Nothing Then UISecurity(objBiz)
    End Sub
    ''' <summary>
    ''' EndSave runs first, so handlers see the restored buttons. Opretion is not reset here and
    ''' stays NewOne or EditOne until InValid, SuccessFullOpertion or another action changes it.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        EndSave()

        RaiseEvent ClickSave(Opretion)

    End Sub

    Private Sub CmdCancle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancle.Click
        Editpanel.Visible = False
        CmdDelete.Enabled = True
        CmdEdit.Enabled = True
        cmdNew.Enabled = True
        If objBiz IsNot Nothing Then UISecurity(objBiz)
        Opretion = Type.ShowData
        RaiseEvent ClickCancle()
    End Sub
    ''' <summary>
    ''' These toggle Visible rather than Enabled, so the mode changes, which only set Enabled, never
    ''' undo them.
    ''' </summary>
    Public Property NewAction() As Boolean
        Get
            Return cmdNew.Visible
        End Get
        Set(ByVal value As Boolean)
            cmdNew.Visible = value
        End Set
    End Property
    Public Property EditAction() As Boolean
        Get
            Return CmdEdit.Visible
        End Get
        Set(ByVal value As Boolean)
            CmdEdit.Visible = value
        End Set
    End Property
    Public Property DeleteAction() As Boolean
        Get
            Return CmdDelete.Visible
        End Get
        Set(ByVal value As Boolean)
            CmdDelete.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' The click handler ignores sender and e, so passing Nothing is enough.
    ''' </summary>
    Public Sub NewBeClicked()
        Me.cmdNew_Click(Nothing, Nothing)
    End Sub
End Class
