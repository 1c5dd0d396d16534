' A user control that loads a list for the entity named in ObjectName and binds it to a combo box
' (ComboData), with an optional code box (TxtEntityCode) and list button (Button1). Fill chooses
' the source: in Asynchronous mode it reads a DataTable from an XML file under
' GeneralObject.XmlPath; otherwise it builds a related object and calls FindAllByCondition, a
' named member, or GeneralRule.FindBaseInfo. SetDataSource then binds the list and raises
' CompleteData. Controls can be chained: setting RelativeConditionSelnoFenCombo refills this
' control whenever the parent's value changes. ListDataSource keeps the unfiltered list so code
' filtering can be undone, and Load calls Fill only when ObjectName is already set.
Imports BussinessLayer
Imports DataAccessLayer
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports System.Linq

Public Class SelnoFenCombo
    Public Event SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Instance built by GetRelatedObject from ObjectName; when it is Nothing, Fill uses
    ''' FindBaseInfo and the Enter search in the code box filters a DataTable instead.
    ''' </summary>
    Private ObjectRelated As Object
    ''' <summary>
    ''' Last list given to SetDataSource; code filtering rebinds ComboData to a subset, but this
    ''' field keeps the whole list for Escape, an Enter on an empty code and ReadOnlyCombo = False.
    ''' </summary>
    Private ListDataSource As Object
    Public Event CompleteData()

    ''' <summary>
    ''' Set only through RelativeConditionSelnoFenCombo.
    ''' </summary>
    Private WithEvents _ParentCombo As SelnoFenCombo
    Public Property RelativeConditionSelnoFenCombo() As SelnoFenCombo
        Get
            Return _ParentCombo
        End Get
        Set(ByVal value As SelnoFenCombo)
            _ParentCombo = value
            If _ParentCombo Is Nothing Then
            Else
                ' Handlers added here are not removed when the property is reassigned, so each
                ' assignment subscribes once more.
                AddHandler _ParentCombo.SelectedValueChanged, AddressOf Me.Parent_SelectedValueChanged
                ' With no parent selection yet, the condition is left unchanged;
                ' Parent_SelectedValueChanged sets it once the parent picks a value.
                If _ParentCombo.SelectedValue Is Nothing Then Exit Property
                ' For example, parent ObjectName "Province" with SelectedValue 3 gives
                ' "Province=3", so the parent's ObjectName must be a field that this list can
                ' filter on.
                SelnoFenComboControlCondition = _ParentCombo.ObjectName & "=" & _ParentCombo.SelectedValue
            End If
        End Set
    End Property
    Private _Asynchronous As Boolean
    Public Property Asynchronous() As Boolean
        Get
            Return _Asynchronous
        End Get
        Set(ByVal value As Boolean)
            _Asynchronous = value
        End Set
    End Property

    Public Property FontColorCombo() As System.Drawing.Color
        Get
            Return ComboData.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ComboData.ForeColor = value
        End Set
    End Property
    ''' <summary>
    ''' Filter text used as a DataView RowFilter in asynchronous mode, or passed to
    ''' FindAllByCondition in object mode.
    ''' </summary>
    Private _SelnoFenComboControlCondition As String
    Public Property SelnoFenComboControlCondition() As String
        Get
            Return _SelnoFenComboControlCondition
        End Get
        Set(ByVal value As String)
            _SelnoFenComboControlCondition = value
        End Set
    End Property

    ''' <summary>
    ''' When not empty, Fill reads this member from ObjectRelated by name through CallByName instead
    ''' of calling FindAllByCondition.
    ''' </summary>
    Private _FunctionName As String
    Public Property FunctionName() As String
        Get
            Return _FunctionName
        End Get
        Set(ByVal value As String)
            _FunctionName = value
        End Set
    End Property

    ''' <summary>
    ''' Passed only to FrmlistSample when Button1 opens it.
    ''' </summary>
    Private _FunctionNameForList As String
    Public Property FunctionNameForList() As String
        Get
            Return _FunctionNameForList
        End Get
        Set(ByVal value As String)
            _FunctionNameForList = value
        End Set
    End Property

    Private _ObjectName As String
    Public Property ObjectName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal value As String)
            _ObjectName = value

        End Set
    End Property
    ''' <summary>
    ''' Used only by the list form; when empty, Button1_Click falls back to ObjectName.
    ''' </summary>
    Private _ObjectNameForList As String
    Public Property ObjectNameForList() As String
        Get
            Return _ObjectNameForList
        End Get
        Set(ByVal value As String)
            _ObjectNameForList = value
        End Set
    End Property
    Private _ShowList As Boolean
    Public Property ShowListButton() As Boolean
        Get
            Return _ShowList
        End Get
        Set(ByVal value As Boolean)
            _ShowList = value
            Button1.Visible = _ShowList
            If value Then
                ' Undocking leaves room for the button, and the anchors still stretch the combo
                ' horizontally.
                ComboData.Dock = DockStyle.None
                ComboData.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
            Else
                ' While the code box is shown, the current docking is kept so the combo does not
                ' cover the box.
                If _TxtEntityCodeVisible Then
                Else
                    ComboData.Dock = DockStyle.Fill
                End If
            End If

        End Set
    End Property
    Private _ValueMember As String
    Public Property ValueMember() As String
        Get
            Return _ValueMember
        End Get
        Set(ByVal value As String)
            _ValueMember = value
        End Set
    End Property

    Private _TxtEntityCodeVisible As Boolean
    Public Property TxtEntityCodeVisible() As Boolean
        Get
            Return _TxtEntityCodeVisible
        End Get
        Set(ByVal value As Boolean)
            ' SetTxtEntityCode sets this after every binding, depending on whether the entity type
            ' has an EntityCode property.
            _TxtEntityCodeVisible = value
            TxtEntityCode.Visible = value
            If value Then

            End If

        End Set
    End Property
    ''' <summary>
    ''' Display member name applied to ComboData in SetDataSource, ReadOnlyCombo and the code box's
    ''' Enter handling.
    ''' </summary>
    Private _DisplapMemeber As String
    Public Property DisplayMemeber() As String
        Get
            Return _DisplapMemeber
        End Get
        Set(ByVal value As String)
            _DisplapMemeber = value
        End Set
    End Property


    Public Property ReadOnlyCombo() As Boolean
        Get
            ' This returns the inverse of Enabled, so True means the user cannot pick a value.
            Return Not ComboData.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Enabling rebinds the full list and resets the code to "0", undoing any code filter
            ' applied in the code box.
            If value = False Then
                ComboData.DisplayMember = _DisplapMemeber
                ComboData.ValueMember = _ValueMember
                ComboData.DataSource = ListDataSource
                TxtEntityCode.Text = "0"
            End If
            ComboData.Enabled = Not value
        End Set
    End Property
    Public Property SelectedIndex() As Integer
        Get
            Return ComboData.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ComboData.SelectedIndex = value
        End Set
    End Property

    Public Property SelectedValue() As Object
        Get
            Return ComboData.SelectedValue
        End Get
        Set(ByVal value As Object)
            Try
                ' Exceptions from the assignment are discarded, so the caller sees no error.
                ComboData.SelectedValue = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property SelectedItem() As Object
        Get
            Return ComboData.SelectedItem
        End Get
        Set(ByVal value As Object)
            ComboData.SelectedItem = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the same object as the SelectedItem getter.
    ''' </summary>
    Public ReadOnly Property SelectObject() As Object
        Get
            Return ComboData.SelectedItem
        End Get

    End Property


    Public ReadOnly Property DataSource() As Object
        Get
            Return ComboData.DataSource
        End Get

    End Property


    Public Sub SetDropDownStyle()
        If ComboData Is Nothing Then Exit Sub
        ComboData.DropDownStyle = ComboBoxStyle.DropDown
    End Sub

    ''' <summary>
    ''' Members are assigned before DataSource so that the binding uses them; the list is then
    ''' stored as the new full list, the code box is updated, and CompleteData is raised.
    ''' </summary>
    Public Sub SetDataSource(ByVal _ListParam As Object)
        Try
            ComboData.ValueMember = _ValueMember
        Catch ex As Exception

        End Try
        ComboData.ValueMember = _ValueMember
        ComboData.DisplayMember = _DisplapMemeber

        ListDataSource = _ListParam
        ComboData.DataSource = ListDataSource
        SetTxtEntityCode()
        RaiseEvent CompleteData()
    End Sub
    Public Sub SetValueMemberID(ByVal pID As String)
        Try
            ' Starting at -1 makes the counter equal the index of the matched item; an ID not in
            ' the list selects no item. Items must expose an ID property, read through late binding.
            Dim vcounter As Integer = -1
            Dim vObj As Object
            ' ListDataSource must be enumerable; Nothing makes For Each throw, and the Catch
            ' leaves the selection unchanged.
            For Each vObj In ListDataSource
                vcounter = vcounter + 1
                If vObj.ID = pID Then
                    Exit For
                End If
            Next
            ' When no item matched, vObj is still the last item, whose ID differs, so the index is
            ' reset. For IDs "5","7" and pID "9", the counter ends at 1 and becomes -1. With an
            ' empty list the counter stays -1 and AndAlso skips the check.
            If vcounter >= 0 AndAlso Not vObj.ID = pID Then vcounter = -1
            ComboData.SelectedIndex = vcounter
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Does nothing when ObjectName is empty; a disabled control hides the box directly, and
    ''' otherwise the box is shown only if an instance created from ObjectName exposes EntityCode.
    ''' </summary>
    Private Sub SetTxtEntityCode()

        If _ObjectName = "" Then Exit Sub
        Dim GeneralOb As New DataAccessLayer.Common
        Try
            If Not Me.Enabled Then
                TxtEntityCode.Visible = False
                Exit Sub
            End If
            Dim vEntity As Object = GeneralOb.CreateInsnatnceObjectFromSprcified(_ObjectName)

            If vEntity.GetType.GetProperty("EntityCode") Is Nothing Then
                ' Goes through the property so that TxtEntityCode.Visible follows.
                TxtEntityCodeVisible = False
            Else
                TxtEntityCodeVisible = True
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GetRelatedObject()

        Try
            Dim GeneralOb As New BussinessLayer.GeneralObject
            ' Cleared first, so if the creation call throws, the field stays Nothing instead of
            ' keeping the previous instance.
            ObjectRelated = Nothing
            ObjectRelated = GeneralOb.CreateInsnatnceObjectFromSprcified(_ObjectName, False, 0)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Builds a SELECT of the ValueMember and DisplayMember columns from the given table; errors
    ''' are shown in a message box rather than thrown.
    ''' </summary>
    Public Sub FillEntity(ByVal PTableName As String)
        Try
            SetDataSource(BussinessLayer.GeneralObject.GetData("Select " & _ValueMember & "," & _DisplapMemeber & " From " & PTableName))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SelnoFenComobo" & PTableName)
        End Try

    End Sub


    ''' <summary>
    ''' Exits without binding when ObjectName or the connection string is empty; other errors are
    ''' rethrown, and Load and the parent handler discard them.
    ''' </summary>
    Public Sub Fill()
        Try
            If _ObjectName = "" Then
                Exit Sub
            End If
            If GeneralObject.ConnectionString = "" Then
                Exit Sub
            End If
            If _Asynchronous Then

                Dim vdt As New DataTable(_ObjectName)
                ' Looks in XmlPath first, then in its CustomeSerialized subfolder; if neither file
                ' exists, the table stays empty.
                If My.Computer.FileSystem.FileExists(BussinessLayer.GeneralObject.XmlPath & "\" & _ObjectName & ".Xml") Then
                    vdt.ReadXmlSchema(BussinessLayer.GeneralObject.XmlPath & "\" & _ObjectName & ".Xml")
                    vdt.ReadXml(BussinessLayer.GeneralObject.XmlPath & "\" & _ObjectName & ".Xml")
                Else
                    If My.Computer.FileSystem.FileExists(BussinessLayer.GeneralObject.XmlPath & "\CustomeSerialized\" & _ObjectName & ".Xml") Then
                        vdt.ReadXmlSchema(BussinessLayer.GeneralObject.XmlPath & "\CustomeSerialized\" & _ObjectName & ".Xml")
                        vdt.ReadXml(BussinessLayer.GeneralObject.XmlPath & "\CustomeSerialized\" & _ObjectName & ".Xml")
                    End If

                End If
                If Not (_SelnoFenComboControlCondition Is Nothing OrElse _SelnoFenComboControlCondition.Trim = "") Then
                    Dim vdw As New DataView
                    vdw.Table = vdt
                    vdw.RowFilter = _SelnoFenComboControlCondition
                    ' The matching rows are copied into a new table, so ListDataSource and Escape
                    ' hold only the filtered rows, not the file's full contents.
                    vdt = vdw.ToTable.Copy()
                End If

                ListDataSource = vdt
            Else

                ' A child whose parent has not yet given a condition stops here, and the previous
                ' binding stays.
                If Not _ParentCombo Is Nothing Then
                    If SelnoFenComboControlCondition = "" Then Exit Sub
                End If

                GetRelatedObject()
                Dim mRule As New GeneralRule

                If ObjectRelated Is Nothing Then
                    ListDataSource = mRule.FindBaseInfo(_ObjectName)
                Else
                    If FunctionName = "" Then
                        If SelnoFenComboControlCondition = "" Then
                            ' "1=1" matches every record; it is stored in the property, so later
                            ' fills reuse it.
                            SelnoFenComboControlCondition = "1=1"
                        End If
                        ListDataSource = ObjectRelated.FindAllByCondition(SelnoFenComboControlCondition)
                    Else
                        Try
                            ' If the call fails, a message is shown and ListDataSource keeps its
                            ' previous value, which is then bound again.
                            ListDataSource = CallByName(ObjectRelated, _FunctionName, CallType.Get)
                        Catch ex As Exception
                            MsgBox("تابع مشخص شده ممكن است در لايه بزينس نباشد " & _FunctionName & ControlChars.CrLf & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight, "SelnoFenCombo")
                        End Try
                    End If
                End If
            End If

            ' Restores the button's visibility, which the code box's filtering also sets.
            Button1.Visible = _ShowList
            SetDataSource(ListDataSource)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same as the SelectedValue setter: a value that cannot be set raises no error.
    ''' </summary>
    Public Sub SetValue(ByVal IDvalue As Object)
        Try
            ComboData.SelectedValue = IDvalue
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SelnoFenCombo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Fill docking is applied only when neither the button nor the code box needs space.
        If Not _ShowList And Not _TxtEntityCodeVisible Then
            ComboData.Dock = DockStyle.Fill
        End If
        If Not String.IsNullOrEmpty(_ObjectName) Then
            Try
                ' Fill errors are discarded so the control still finishes loading.
                Fill()

            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ComboData_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboData.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' FindString returns the first item whose display text begins with the typed text;
                ' with no match it returns -1, which clears the selection.
                ComboData.SelectedIndex = ComboData.FindString(ComboData.Text)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboData.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub

    Private Sub ComboData_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboData.SelectedValueChanged
        RaiseEvent SelectedValueChanged(sender, e)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim vfrmlist As New FrmlistSample

            vfrmlist.ObjectName = _ObjectNameForList
            If _ObjectNameForList = "" Then vfrmlist.ObjectName = _ObjectName
            vfrmlist.ValueMember = _ValueMember
            vfrmlist.FunctionName = _FunctionNameForList
            ' On OK, the returned ID is selected through the combo's ValueMember.
            If vfrmlist.ShowDialog = Windows.Forms.DialogResult.OK Then
                ComboData.SelectedValue = vfrmlist.SelectedID
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    ''' <summary>
    ''' Empty or "0" in the code box counts as no code. Escape with a code restores the full list,
    ''' and Enter with a code searches by EntityCode.
    ''' </summary>
    Private Sub TxtEntityCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEntityCode.KeyDown
        Dim filteredRows As Object = Nothing
        Try
            If TxtEntityCode.Text <> "" And TxtEntityCode.Text <> "0" And e.KeyCode = Keys.Escape Then
                TxtEntityCode.Text = "0"

                SetDataSource(ListDataSource)
            End If


            If TxtEntityCode.Text <> "" And TxtEntityCode.Text <> "0" And e.KeyCode = Keys.Enter Then
                If ObjectRelated Is Nothing Then
                    GetRelatedObject()
                End If
                If Not ObjectRelated Is Nothing Then
                    For Each Obj As Object In ListDataSource
                        ' The first item without EntityCode ends the search, which then falls
                        ' through and binds Nothing.
                        If Obj.GetType.GetProperty("EntityCode") Is Nothing Then Exit For
                        ' Commas are removed and the text trimmed before comparing, so "1,250 "
                        ' matches code 1250; EntityCode is read by late binding.
                        If Obj.EntityCode = TxtEntityCode.Text.Replace(",", "").Trim Then
                            ' ValueMember is read by reflection, so it must be a property name on
                            ' the list items.
                            ComboData.SelectedValue = Obj.GetType.GetProperty(_ValueMember).GetValue(Obj, Nothing)
                            Exit Sub
                        End If
                    Next

                Else
                    If TypeOf ListDataSource Is DataTable Then
                        filteredRows = New DataView(ListDataSource)
                        ' Commas are removed but the text is not trimmed, and the value is added
                        ' to the filter unquoted, so it is compared as a number.
                        filteredRows.RowFilter = "EntityCode=" & TxtEntityCode.Text.Replace(",", "")
                        filteredRows = filteredRows.ToTable
                    End If
                End If
                ' Holds the matching DataTable rows, or Nothing when there was no match in the
                ' object search or the list is not a DataTable, which empties the combo until
                ' Escape or an Enter on an empty code.
                ComboData.DataSource = filteredRows
                Button1.Visible = _ShowList
            Else
                ' Enter with an empty or "0" code rebinds the full list.
                If e.KeyCode = Keys.Enter Then
                    ComboData.DisplayMember = _DisplapMemeber
                    ComboData.ValueMember = _ValueMember
                    ComboData.DataSource = ListDataSource
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    ''' <summary>
    ''' Selects the value for a moment to read its item, then restores the previous index; both
    ''' changes raise SelectedIndexChanged and SelectedValueChanged to subscribers.
    ''' </summary>
    Public Function GetObjectByValue(ByVal PValue As String) As Object
        Try
            Dim vResultObj As Object = Nothing
            Dim previousIndex As Integer
            previousIndex = ComboData.SelectedIndex
            Call SetValue(PValue)
            vResultObj = ComboData.SelectedItem
            ComboData.SelectedIndex = previousIndex
            Return vResultObj
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds a condition from the parent's ObjectName and value as in the property setter, then
    ''' refills; Fill errors are discarded so the parent's change still goes through.
    ''' </summary>
    Private Sub Parent_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _ParentCombo Is Nothing Then Exit Sub
        If _ParentCombo.SelectedValue Is Nothing Then Exit Sub
        SelnoFenComboControlCondition = _ParentCombo.ObjectName & "=" & _ParentCombo.SelectedValue
        Try
            Fill()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboData.TextChanged
        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
