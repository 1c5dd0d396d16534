' A generic WinForms editor for a simple lookup table, whose table and business class are chosen
' by the BIObjectName string. On load it creates the matching business-layer object by reflection,
' fills the grid through BindingSource1, and mirrors the current row into the PnlItems controls.
' The Buttonpanel1 events switch the panel between browse, new, edit and delete modes through
' SetControls. Save validates the description and entity code, maps the panel mode to an
' ObjectControl action and passes it to Sumbit, which builds a layer object, copies the panel into
' it and saves it.
Imports DataAccessLayer
Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports BussinessLayer
Imports Microsoft.VisualBasic.Strings
Imports GeneralObjects
Imports GeneralObjects.exceptions

Public Class FrmBaseInformation

    ''' <summary>
    ''' Used both as the table name in the insert ID query and, with "Layer" appended if absent, as
    ''' the business class name.
    ''' </summary>
    Private _ObjectName As String
    Private _BaseFrsName As String
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _DescriptionField = "Description"
    End Sub
    Public Property BIObjectName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal value As String)
            _ObjectName = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this also sets the window caption.
    ''' </summary>
    Public Property BIFrsObjectName() As String
        Get
            Return _BaseFrsName
        End Get
        Set(ByVal value As String)
            Me.Text = value
            _BaseFrsName = value
        End Set
    End Property
    Dim _DescriptionField As String
    ''' <summary>
    ''' When the value does not start with "txt", txtDescription is renamed to "txt" plus the value.
    ''' For example, "Title" gives "txtTitle". The constructor writes the field directly, so the
    ''' default "Description" never renames the control.
    ''' </summary>
    Public Property DescriptionField() As String
        Get
            Return _DescriptionField
        End Get
        Set(ByVal value As String)
            _DescriptionField = value
            If Not value.ToLower.StartsWith("txt") Then
                txtDescription.Name = "txt" & _DescriptionField
            End If
        End Set
    End Property
    ''' <summary>
    ''' ShowData passes False, while NewOne, EditOne and DeleteOne pass True. Any other value
    ''' changes nothing but still moves focus to the description box.
    ''' </summary>
    Private Sub SetControls(ByVal Action As Type)
        If Action = Type.NewOne Then
            DNS.ChangeReadOnlyComponnets(PnlItems, True)
        ElseIf Action = Type.ShowData Then
            DNS.ChangeReadOnlyComponnets(PnlItems, False)
        ElseIf Action = Type.DeleteOne Or Action = Type.EditOne Then
            DNS.ChangeReadOnlyComponnets(PnlItems, True)
        End If
        txtDescription.Focus()
    End Sub
    ''' <summary>
    ''' Loads BussinessLayer.dll from the startup folder and creates
    ''' "BussinessLayer.&lt;name&gt;Layer" case-insensitively, passing 1 to its constructor.
    ''' FindBaseInfoList is called late-bound and its result feeds the grid. An empty object name
    ''' leaves the grid untouched, and any error only shows a message box.
    ''' </summary>
    Private Sub LoadObject()
        Try

            If String.IsNullOrWhiteSpace(Me._ObjectName) Then Exit Sub
            Dim layerName As String = Me._ObjectName
            If Not layerName.EndsWith("Layer") Then
                layerName &= "Layer"
            End If
            Dim layerObject As Object = Nothing
            Dim layerAssembly As System.Reflection.Assembly = Reflection.Assembly.LoadFile(Application.StartupPath + "\BussinessLayer.dll")
            If Not IsNothing(layerAssembly) Then
                layerObject = layerAssembly.CreateInstance("BussinessLayer." & layerName, True, BindingFlags.CreateInstance, Nothing, {1}, Nothing, Nothing)
                If Not layerObject Is Nothing Then Me.BindingSource1.DataSource = layerObject.FindBaseInfoList()
                Grd.DataSource = Me.BindingSource1
            End If
            ' The code column is shown only when the panel contains a txtEntityCode control.
            If GetEntityCodeControl() Is Nothing Then GridColumn2.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    Private Sub Reset()
        Dim BObject As New BinderControls.BinderObject
        BObject.ResetContainer(PnlItems.Controls)
    End Sub
    ''' <summary>
    ''' Returns True on success. When an exception is shown instead, the function ends without a
    ''' Return, so it yields False. A foreign-key conflict on delete is turned into a fixed user
    ''' message.
    ''' </summary>
    Private Function Sumbit(ByVal Action As ObjectControl) As Boolean
        Try
            Try
                Dim Id As String = "0"
                Dim entityBinder As New BinderControls.BinderObject
                Dim layerName As String = _ObjectName
                If Action = ObjectControl.Insert Then
                    ' The new ID is the table's maximum ID plus one. With IDs up to 7 it gives 8,
                    ' and on an empty table ISNULL turns the maximum into 0, giving 1.
                    Id = GeneralObject.ExecuteScaller("Select ISNULL(MAX(ID),0)+1 as ID from " & _ObjectName)
                End If
                If Not layerName.EndsWith("Layer") Then layerName &= "Layer"
                Dim layerFactory As New BussinessLayer.GeneralObject
                Dim layerObject As Object = layerFactory.CreateInsnatnceObjectFromSprcified(layerName, True, Common.ObjUser.ID)
                layerObject.PropertyObject.ID = Id
                If Not Action = ObjectControl.Insert Then
                    Id = BindingSource1.Current.ID
                End If
                entityBinder.GetObjectFromContainer(layerObject.PropertyObject, PnlItems)
                ' The ID is assigned again after the panel values are copied in, so the final ID
                ' is always the computed or current-row value.
                layerObject.PropertyObject.ID = Id
                layerObject.Save(Action)
                Return True
            Catch ex As Exception
                If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                    GeneralObject.showEx(New Exception("بدليل داشتن سابقه امكان حذف مورد انتخاب شده وجود ندارد"))
                Else
                    GeneralObject.showEx(ex)
                End If
            End Try
        Catch ex As Exception
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                GeneralObject.showEx(New Exception("بدليل داشتن سابقه امكان حذف مورد انتخاب شده وجود ندارد"))
            Else
                GeneralObject.showEx(ex)
            End If
        End Try
    End Function

    Private Sub FrmBaseInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.DNS.AssemblyPath = BussinessLayer.GeneralObject.Path
            LoadObject()
            SetControls(Type.ShowData)
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Cancelling returns to browse mode and rewrites the panel from the current row, discarding
    ''' typed edits.
    ''' </summary>
    Private Sub Buttonpanel1_ClickCancle() Handles Buttonpanel1.ClickCancle
        SetControls(Type.ShowData)
        Try
            DNS.ShowInControls(BindingSource1.Current)
        Catch ex2 As Exception
            MsgBox(ex2.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    ''' <summary>
    ''' The grid is reloaded even when Sumbit reports failure.
    ''' </summary>
    Private Sub Buttonpanel1_ClickDelete() Handles Buttonpanel1.ClickDelete
        Try
            Sumbit(ObjectControl.Delete)
            LoadObject()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub Buttonpanel1_ClickEdit() Handles Buttonpanel1.ClickEdit
        SetControls(Type.EditOne)
    End Sub

    Private Sub Buttonpanel1_ClickNew() Handles Buttonpanel1.ClickNew
        Try
            SetControls(Type.NewOne)
            Reset()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    ''' <summary>
    ''' Scans only the direct children of PnlItems. It returns the last control named txtEntityCode,
    ''' or Nothing.
    ''' </summary>
    Private Function GetEntityCodeControl() As Object
        Try
            GetEntityCodeControl = Nothing
            For Each tmpContorl As Control In PnlItems.Controls
                If tmpContorl.Name = "txtEntityCode" Then
                    GetEntityCodeControl = tmpContorl
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub Buttonpanel1_ClickSave() Handles Buttonpanel1.ClickSave
        Try
            If txtDescription.Text = "" Then
                MsgBox("توضيحات را وارد كنيد", MsgBoxStyle.Critical, "")
                txtDescription.Focus()
                Exit Sub
            End If
            Dim OP As ObjectControl = ObjectControl.Insert
            ' The panel's current operation picks the action. Any mode other than edit or delete
            ' is saved as an insert.
            If Buttonpanel1.Opretion = Type.EditOne Then
                OP = ObjectControl.Update
            ElseIf Buttonpanel1.Opretion = Type.DeleteOne Then
                OP = ObjectControl.Delete
            End If
            Dim EntityCodeControl As Object = GetEntityCodeControl()
            If Not EntityCodeControl Is Nothing Then
                If EntityCodeControl.Visible Then
                    ' An empty or "0" code is replaced by the next system code without asking. Any
                    ' other code is checked for uniqueness against the current row's ID, or 0 when
                    ' no row is selected.
                    If EntityCodeControl.Text = "" Or EntityCodeControl.Text = "0" Then
                        EntityCodeControl.Text = GeneralObject.GetNextEntityCode(_ObjectName)
                    Else
                        If Not GeneralObject.ISValidEntity(_ObjectName, If(BindingSource1.Current Is Nothing, 0, BindingSource1.Current.ID), EntityCodeControl.Text, OP) Then
                            Dim newEntityCode As String = GeneralObject.GetNextEntityCode(_ObjectName)
                            ' When the typed code is rejected, the user may accept the proposed
                            ' system code. Answering No returns focus to the code box and abandons
                            ' the save.
                            If MsgBox("كد تكراري است آيا مايل به استفاده از كد سيستم هستيد؟" & vbCrLf & newEntityCode, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") <> MsgBoxResult.Yes Then
                                EntityCodeControl.Focus()
                                Exit Sub
                            Else
                                EntityCodeControl.Text = newEntityCode
                            End If

                        End If
                    End If
                End If
            End If
            ' A save the database refuses keeps the panel in its mode, with the typed values.
            If Not Sumbit(OP) Then
                Buttonpanel1.SetAction(Buttonpanel1.Opretion)
                Exit Sub
            End If
            ' The grid is reloaded after a successful save, and the panel goes back to browse
            ' mode.
            LoadObject()
            SetControls(Type.ShowData)
        Catch ex As Exception
            ' Reports the same foreign-key conflict message as Sumbit for errors raised in this
            ' handler.
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                GeneralObject.showEx(New Exception("بدليل داشتن سابقه امكان حذف مورد انتخاب شده وجود ندارد"))
            Else
                GeneralObject.showEx(ex)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the panel in step with the grid. No current row clears every control, and otherwise
    ''' the row's values are written into the controls.
    ''' </summary>
    Private Sub BindingSource1_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingSource1.CurrentChanged
        Try
            Dim BO As New BinderControls.BinderObject
            If BindingSource1.Current Is Nothing Then
                BO.ResetContainer(PnlItems.Controls)
                Exit Sub
            End If
            BO.SetObjectInContainer(PnlItems, BindingSource1.Current)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without submitting any values left in the panel.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub


End Class
