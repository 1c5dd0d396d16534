''' <summary>
''' A user control that wraps a combo box (ComboData) with an optional entity-code text box, a list
''' button and an info label. It loads rows from SelnoFenGeneralObject.LoadXmlData for the chosen
''' XmlTypeFile, either on Load or when Fill is called. It keeps the rows in ListDataSource and
''' binds them using the stored display and value member names. Typing a code narrows the combo to
''' rows whose EntityCode matches, and "0" or an empty box restores the full list. DisplayMemeber
''' and ValueMember must be set before SetDataSource or Fill, because binding copies them at that
''' moment; the Type enum names four modes: new, edit, delete and show.
''' </summary>
Public Enum Type
    NewOne = 0
    EditOne = 1
    DeleteOne = 2
    ShowData = 3
End Enum

Public Class XmlBaseSelnoFenCombo

#Region "Property"
    ''' <summary>
    ''' Both events are re-raised with the inner combo box as sender, not this control, so handlers
    ''' that cast sender get a ComboBox.
    ''' </summary>
    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Holds the complete, unfiltered list. Code filtering binds a separate table instead, so this
    ''' stays whole and can be rebound when the code box is cleared or ReadOnlyCombo is turned off.
    ''' </summary>
    Dim ListDataSource As Object
    Private _Xml As SelnoFenGeneralObject.LoadXmlData.XmlDatatype
    Private _SelnoFenComboControlCondition As String
    Private _ValueMember As String
    Private _TxtEntityCodeVisible As Boolean
    Private _DisplapMemeber As String
    Private _ObjectNameForList As String
    Private _ShowList As Boolean
#End Region
#Region "Properties"
    Public Property XmlTypeFile() As SelnoFenGeneralObject.LoadXmlData.XmlDatatype
        Set(ByVal value As SelnoFenGeneralObject.LoadXmlData.XmlDatatype)
            _Xml = value
        End Set
        Get
            Return _Xml
        End Get
    End Property
    Public Property ShowSelectForm() As Boolean
        Get
            ' This property and ShowListButton both drive Button2's visibility, but this one
            ' leaves _ShowList and the combo's docking untouched.
            Return Button2.Visible
        End Get
        Set(ByVal value As Boolean)
            Button2.Visible = value
        End Set
    End Property
    Public Property FontColorCombo() As Color
        Set(ByVal value As Color)
            ComboData.ForeColor = value
        End Set
        Get
            Return ComboData.ForeColor
        End Get
    End Property
    Public Property SelnoFenComboControlCondition() As String
        Set(ByVal value As String)
            _SelnoFenComboControlCondition = value
        End Set
        Get
            Return _SelnoFenComboControlCondition
        End Get
    End Property
    Public Property ValueMember() As String
        Set(ByVal value As String)
            _ValueMember = value

        End Set
        Get
            Return _ValueMember
        End Get
    End Property
    Public Property TxtEntityCodeVisible() As Boolean
        Set(ByVal value As Boolean)
            _TxtEntityCodeVisible = value
            TxtEntityCode.Visible = value
            ' With the code box shown, the combo is undocked and anchored left, right and top so
            ' it keeps its designed place beside the box; hiding the box does not restore the
            ' fill.
            If value = True Then
                ComboData.Dock = DockStyle.None
                ComboData.Anchor = AnchorStyles.Right + AnchorStyles.Left + AnchorStyles.Top
            End If
        End Set
        Get
            Return _TxtEntityCodeVisible
        End Get
    End Property
    Public Property DisplayMemeber() As String
        Set(ByVal value As String)
            _DisplapMemeber = value
        End Set
        Get
            Return _DisplapMemeber
        End Get
    End Property
    Public Property ObjectNameForList() As String
        Set(ByVal value As String)
            _ObjectNameForList = value
        End Set
        Get
            Return _ObjectNameForList
        End Get
    End Property
    Public Property ShowListButton() As Boolean
        Set(ByVal value As Boolean)
            _ShowList = value
            Button2.Visible = _ShowList
            If value = True Then
                ComboData.Dock = DockStyle.None
                ComboData.Anchor = AnchorStyles.Right + AnchorStyles.Left + AnchorStyles.Top
            Else
                ' With the button hidden, the combo fills the control only if the code box is also
                ' hidden, since filling would cover the box.
                If _TxtEntityCodeVisible = False Then
                    ComboData.Dock = DockStyle.Fill
                End If
            End If
        End Set
        Get
            Return _ShowList
        End Get
    End Property
    Public Property ReadOnlyCombo() As Boolean
        Set(ByVal value As Boolean)
            ' The inverse of the value goes to Enabled, so True disables the combo. Before that, the
            ' full list is rebound and the code box is reset to "0", which also raises
            ' TextChanged.
            If value = False Then
                ComboData.DisplayMember = _DisplapMemeber
                ComboData.ValueMember = _ValueMember
                ComboData.DataSource = ListDataSource
                TxtEntityCode.Text = "0"
            End If
            ComboData.Enabled = Not value
        End Set
        Get
            Return Not ComboData.Enabled
        End Get
    End Property
    Public Property SelectedIndex() As Integer
        Set(ByVal value As Integer)
            ComboData.SelectedIndex = value
        End Set
        Get
            Return ComboData.SelectedIndex
        End Get
    End Property
    Public Property SelectedValue() As Object
        Set(ByVal value As Object)
            ' Any exception from the assignment is discarded, so callers get no error and must
            ' check SelectedValue if they need to know the result.
            Try
                ComboData.SelectedValue = value
            Catch ex As Exception

            End Try

        End Set
        Get
            Return ComboData.SelectedValue
        End Get
    End Property
    Public Property SelectedItem() As Object
        Set(ByVal value As Object)
            ComboData.SelectedItem = value
        End Set
        Get
            Return ComboData.SelectedItem
        End Get
    End Property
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

#End Region
#Region "Clicks "

    ''' <summary>
    ''' Hook run when Button2 is clicked; the base does nothing, so subclasses override it to act on
    ''' the list button.
    ''' </summary>
    Protected Overridable Sub GenerateLaminateClick()


    End Sub
    Protected Overridable Sub InitilizingObjects()


    End Sub
    Protected Sub SetTitle(ByVal Ptxt As String)
        ' An empty title hides the label instead of showing a blank strip.
        If Ptxt = "" Then
            txtinfo.Text = ""
            txtinfo.Visible = False
        Else
            txtinfo.Text = Ptxt
            txtinfo.Visible = True
        End If
    End Sub

#End Region
#Region "Methods"
    ''' <summary>
    ''' Stores the list as the new full source and binds it. The members are set before DataSource
    ''' so the binding picks them up.
    ''' </summary>
    Public Sub SetDataSource(ByVal _ListParam As Object)
        Try
            ComboData.ValueMember = _ValueMember
        Catch ex As Exception

        End Try

        ComboData.ValueMember = _ValueMember
        ComboData.DisplayMember = _DisplapMemeber
        ListDataSource = _ListParam
        ' Clearing first makes rebinding the same object refresh the items, as happens when Fill
        ' or the code box passes ListDataSource back in.
        ComboData.DataSource = Nothing
        ComboData.DataSource = ListDataSource
    End Sub
#End Region
#Region "Events"
    Private Sub SelnoFenCombo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load always shows the code box, whatever was set in the designer.
        TxtEntityCodeVisible = True
        If _ShowList = False And _TxtEntityCodeVisible = False Then
            ComboData.Dock = DockStyle.Fill
        End If
        ' Only types ordered after None trigger loading; a failed load is swallowed, so the
        ' control still appears with an empty list.
        If _Xml > SelnoFenGeneralObject.LoadXmlData.XmlDatatype.None Then
            Try
                Fill()
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub ComboData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboData.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub
    Private Sub ComboData_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboData.SelectedValueChanged
        RaiseEvent SelectedValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Each call reads the XML source again and replaces ListDataSource, so any active code filter
    ''' is dropped.
    ''' </summary>
    Public Sub Fill()
        If _Xml = SelnoFenGeneralObject.LoadXmlData.XmlDatatype.None Then
            Exit Sub
        End If
        ListDataSource = SelnoFenGeneralObject.LoadXmlData.GetXmlData(_Xml)
        SetDataSource(ListDataSource)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GenerateLaminateClick()
    End Sub

    Private Sub TxtEntityCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEntityCode.TextChanged

        ' Before any list is bound, typing does nothing.
        If ListDataSource Is Nothing Then Exit Sub
        If TxtEntityCode.Text = "0" Or TxtEntityCode.Text = "" Then
            SetDataSource(ListDataSource)
        Else
            ' Filtering applies only to a DataTable that has an EntityCode column; other sources
            ' keep showing the whole list.
            If TypeOf (ListDataSource) Is DataTable Then
                If CType(ListDataSource, DataTable).Columns.Contains("EntityCode") Then

                    Dim DV As DataView = New DataView(CType(ListDataSource, DataTable))
                    ' Single quotes are doubled for the filter syntax, so typing 12 gives
                    ' EntityCode='12' and O'B gives EntityCode='O''B'.
                    DV.RowFilter = "EntityCode='" & TxtEntityCode.Text.Replace("'", "''") & "'"
                    ' ToTable makes a new table holding just the matching rows, which leaves
                    ' ListDataSource complete; the column names are unchanged, so the existing
                    ' display and value members still apply.
                    ComboData.DataSource = DV.ToTable
                End If
            End If
        End If

    End Sub

#End Region


End Class
