' A user control wraps a combo box, a filter text box and a list button, and binds the combo to a
' list that it loads by name. Fill builds a business object from ObjectName through GeneralObject
' and picks where the list comes from. SetDataSource then binds the list with ValueMember and
' DisplayMemeber and raises CompleteData. The full list stays in ListDataSource, so the Enter-key
' search and ReadOnlyCombo can filter it and later restore it. Load calls Fill by itself at run
' time, so ObjectName and the member names must be set before the control loads.
Imports BussinessLayer
Imports System.Reflection
Imports System.Windows.Forms
Public Class SelnoFenComboWithDescription
    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Late-bound object built from _ObjectName. Fill and the search switch to fallbacks whenever
    ''' it is Nothing.
    ''' </summary>
    Private ObjectRelated As Object
    ''' <summary>
    ''' Keeps the complete, unfiltered list. Filtered results are bound straight to ComboData and
    ''' never stored here, so they can always be undone.
    ''' </summary>
    Dim ListDataSource As Object


#Region "open"
    ''' <summary>
    ''' Sets the member names before DataSource so the new binding uses them. It remembers the list
    ''' for later rebinding and raises CompleteData only after binding.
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
    Dim _FunctionName As String
    Dim _FunctionNameForList As String
    Dim _ObjectName As String
    Dim _ObjectNameForList As String
    Dim _ShowList As Boolean
    Dim _ValueMember As String
    Dim _TxtEntityCodeVisible As Boolean
    Dim _DisplapMemeber As String
#End Region
    ' مشخص کردن نام تابع
    Public Property FunctionName() As String
        Get
            Return _FunctionName
        End Get
        Set(ByVal value As String)
            _FunctionName = value
        End Set
    End Property
    Public Property FunctionNameForList() As String
        Get
            Return _FunctionNameForList
        End Get
        Set(ByVal value As String)
            _FunctionNameForList = value
        End Set
    End Property
    ' مشخص کردن نام فرم مرتبط
    Public Property ObjectName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal value As String)
            _ObjectName = value

        End Set
    End Property
    Public Property ObjectNameForList() As String
        Get
            Return _ObjectNameForList
        End Get

        Set(ByVal value As String)
            _ObjectNameForList = value
        End Set
    End Property
    ' Show Button 
    Public Property ShowListButton() As Boolean
        Get
            Return _ShowList
        End Get
        Set(ByVal value As Boolean)
            _ShowList = value
            ' Showing the button undocks the combo and anchors it so the button keeps its space.
            ' Hiding the button fills the control only when the text box is also hidden; otherwise
            ' the layout is left as it is.
            Button1.Visible = _ShowList
            If value Then
                ComboData.Dock = DockStyle.None
                ComboData.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            ElseIf Not _TxtEntityCodeVisible Then
                ComboData.Dock = DockStyle.Fill
            End If

        End Set
    End Property

    Public Property ValueMember() As String
        Get
            Return _ValueMember
        End Get
        Set(ByVal value As String)
            _ValueMember = value
        End Set
    End Property
    Public Property TxtEntityCodeVisible() As Boolean
        Get
            Return _TxtEntityCodeVisible
        End Get
        Set(ByVal value As Boolean)
            _TxtEntityCodeVisible = value
            ' Only toggles the text box. Combo docking is handled by ShowListButton and Load.
            TxtDescription.Visible = value
            If value Then
            End If

        End Set
    End Property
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
            Return Not ComboData.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' The getter returns the inverse of Enabled, so True means locked. Setting False first
            ' rebinds the full list and clears the filter text.
            If Not value Then
                ComboData.DisplayMember = _DisplapMemeber
                ComboData.ValueMember = _ValueMember
                ComboData.DataSource = ListDataSource
                TxtDescription.Text = ""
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
            ComboData.SelectedValue = value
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
    ''' Same value as SelectedItem, exposed read-only.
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
    Public Event CompleteData()
    Private Sub SetTxtEntityCode()
    End Sub
    ' Get Related Object By Object Name 
    Private Sub GetRelatedObject()
        Try
            Dim GeneralOb As New BussinessLayer.GeneralObject
            ObjectRelated = Nothing
            ' Any failure is rethrown to Fill or to the search handler, where it ends up in a
            ' message box.
            ObjectRelated = GeneralOb.CreateInsnatnceObjectFromSprcified(_ObjectName, False, 0)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ' Fill The Data
    Public Sub Fill()
        Try
            ' VB treats Nothing as equal to "", so an unset ObjectName also returns early and the
            ' current binding stays.
            If _ObjectName = "" Then Exit Sub
            GetRelatedObject()
            Dim GRule As New DataAccessLayer.GeneralRule
            ' Picks the source: the generic GeneralRule lookup when no object could be built, the
            ' object's own FindBaseInfo when no FunctionName is given, otherwise the named member.
            If ObjectRelated Is Nothing Then
                ListDataSource = GRule.FindBaseInfo(_ObjectName)
            ElseIf _FunctionName = "" Then
                ListDataSource = ObjectRelated.FindBaseInfo()
            Else
                Try
                    ' CallType.Get reads the member as a property. If that fails, an error naming
                    ' the function is shown and the earlier ListDataSource is bound instead.
                    ListDataSource = CallByName(ObjectRelated, _FunctionName, CallType.Get)
                Catch ex As Exception
                    MsgBox("تابع مشخص شده ممكن است در لايه بزينس نباشد " & _FunctionName + vbCrLf + ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "SelnoFenCombo")
                End Try
            End If
            Button1.Visible = _ShowList
            SetDataSource(ListDataSource)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#Region "Power "
    ''' <summary>
    ''' Errors from an unmatched or wrongly typed value are swallowed, so the selection simply stays
    ''' as it was.
    ''' </summary>
    Public Sub SetValue(ByVal IDvalue As Object)
        Try
            ComboData.SelectedValue = IDvalue
        Catch ex As Exception
        End Try
    End Sub
#End Region


    Private Sub SelnoFenCombo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Run at load as well, because the property setters may have been applied before the
        ' layout logic could take effect.
        If Not _ShowList And Not _TxtEntityCodeVisible Then ComboData.Dock = DockStyle.Fill
        ' The DesignMode check keeps data access out of the designer. Load errors are silenced,
        ' leaving the combo empty.
        If Not String.IsNullOrEmpty(_ObjectName) And Not DesignMode Then
            Try
                Fill()
            Catch ex As Exception

            End Try

        End If
    End Sub


    ''' <summary>
    ''' Re-raises the inner combo's events; the sender is still the inner ComboBox, not this
    ''' control.
    ''' </summary>
    Private Sub ComboData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboData.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub
    Private Sub ComboData_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboData.SelectedValueChanged
        RaiseEvent SelectedValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the list form for the object named in ObjectNameForList, falling back to ObjectName
    ''' when it is empty. On OK, the returned ID is selected by value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim FrmList As New FrmlistSample
            FrmList.ObjectName = _ObjectNameForList
            If _ObjectNameForList = "" Then FrmList.ObjectName = _ObjectName
            FrmList.ValueMember = _ValueMember
            FrmList.FunctionName = _FunctionNameForList
            If FrmList.ShowDialog = Windows.Forms.DialogResult.OK Then
                ComboData.SelectedValue = FrmList.SelectedID

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Enter with non-blank text binds a filtered list; Enter with blank text rebinds the full
    ''' ListDataSource. Other keys do nothing.
    ''' </summary>
    Private Sub TxtEntityCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDescription.KeyDown
        Try
            Dim SearchResult
            If TxtDescription.Text <> "" And TxtDescription.Text.Trim <> "" And e.KeyCode = Keys.Enter Then
                ' A failed object build is tried again on every search, not only once.
                If ObjectRelated Is Nothing Then GetRelatedObject()
                If Not ObjectRelated Is Nothing Then

                    SearchResult = ObjectRelated.FindAllByDescription(TxtDescription.Text.Trim, _DisplapMemeber)
                    ComboData.DisplayMember = _DisplapMemeber
                    ComboData.ValueMember = _ValueMember
                Else
                    ' With no business object, a DataTable is filtered with a LIKE pattern. Single
                    ' quotes are doubled, so with DisplayMemeber "Name" the text ab'c gives Name
                    ' Like '%ab''c%'.
                    If TypeOf (ListDataSource) Is DataTable Then
                        SearchResult = New DataView(ListDataSource)
                        SearchResult.RowFilter = _DisplapMemeber + " Like '%" & TxtDescription.Text.Replace("'", "''") & "%' "
                        SearchResult = SearchResult.ToTable
                    ElseIf ListDataSource IsNot Nothing And TxtDescription.Text <> "" Then
                        Try
                            Dim DtTmp As New DataTable
                            DtTmp.Columns.Add(_ValueMember)
                            DtTmp.Columns.Add(_DisplapMemeber)
                            For Each Entry In ListDataSource
                                ' Unlike the other paths, this match uses the untrimmed text with
                                ' a case-sensitive Contains.
                                If Entry.GetType().GetProperty(_DisplapMemeber).GetValue(Entry, Nothing).ToString.Contains(TxtDescription.Text) Then
                                    DtTmp.Rows.Add( _
                                                  Entry.GetType().GetProperty(_ValueMember).GetValue(Entry, Nothing), _
                                                  Entry.GetType().GetProperty(_DisplapMemeber).GetValue(Entry, Nothing))
                                End If
                            Next
                            ComboData.DataSource = DtTmp
                            Button1.Visible = _ShowList
                            ' Exits early because DtTmp is already bound, skipping the shared
                            ' binding below.
                            Exit Sub
                        Catch ex As Exception
                            Throw
                        End Try
                    End If
                End If
                ' The DataTable path binds with the member names left over from the last binding.
                ComboData.DataSource = SearchResult
                Button1.Visible = _ShowList
            ElseIf e.KeyCode = Keys.Enter Then
                ComboData.DisplayMember = _DisplapMemeber
                ComboData.ValueMember = _ValueMember
                ComboData.DataSource = ListDataSource
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the item for PValue by briefly selecting it and reading SelectedItem. If SetValue
    ''' fails silently, the item that was already selected is returned.
    ''' </summary>
    Public Function GetObjectByValue(ByVal PValue As String) As Object
        Try
            Dim FoundItem As Object = Nothing
            Dim PreviousIndex As Integer = ComboData.SelectedIndex
            SetValue(PValue)
            FoundItem = ComboData.SelectedItem
            ' Restoring the earlier index raises the selection events again, just as the temporary
            ' selection did, so listeners see two changes.
            ComboData.SelectedIndex = PreviousIndex
            Return FoundItem
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return Nothing
    End Function
End Class
