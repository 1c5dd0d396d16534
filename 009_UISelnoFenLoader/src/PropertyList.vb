' A user control that shows a checked list of candidate items and records which of them are linked
' to one master record through a link table. FillDataSource loads the candidates and the existing
' links for MasterEntity and MasterID, then ticks each item that already has a link row. Save
' deletes every listed item's link and inserts a new link row for each ticked item, then raises
' SaveOver with the new row IDs. MasterEntity, ObjectEntityName and MasterID must be set before
' FillDataSource, because both its queries and Save build their SQL and property names from them.
' The button's click handler calls Save and reports success unless a delete failed.
Imports System.Reflection
Imports BussinessLayer
Imports DataAccessLayer
Public Partial Class PropertyList

#Region "Param"
    ''' <summary>
    ''' Holds every candidate item and is bound to ChkList.
    ''' </summary>
    Dim DataSourceDt As DataTable
    ''' <summary>
    ''' Holds the existing link rows (ID and item column) for the current master, and stays empty
    ''' when MasterID is 0.
    ''' </summary>
    Dim Current As DataTable
    ''' <summary>
    ''' Save sets this when any delete fails, and the click handler reads it to skip the success
    ''' message.
    ''' </summary>
    Dim DeleteFailed As Boolean
#End Region

#Region "Event"
    ''' <summary>
    ''' Names the item table and also the item column in the link table; FillDataSource sets it, and
    ''' every later query depends on it.
    ''' </summary>
    Private _BIEnityName As String
    ''' <summary>
    ''' Carries the IDs of the link rows inserted by Save, in list order.
    ''' </summary>
    Public Event SaveOver(ByVal PListID As List(Of Decimal))
#End Region

#Region "Functions"

    Private GeneralObject As Object
    ''' <summary>
    ''' Records that ShowSave was assigned, so Load keeps that choice instead of hiding the button.
    ''' </summary>
    Private _ShowSaveSet As Boolean
    Public Property ShowSave() As Boolean
        Get
            Return SimpleButton1.Visible
        End Get
        Set(ByVal Value As Boolean)
            _ShowSaveSet = True
            SimpleButton1.Visible = Value
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return GroupControl1.Text
        End Get
        Set(ByVal value As String)
            GroupControl1.Text = value
        End Set
    End Property

    Private _MasterEntity As String
    Public Property MasterEntity() As String
        Get
            Return _MasterEntity
        End Get
        Set(ByVal value As String)
            _MasterEntity = value
        End Set
    End Property

    Private _ObjectEntityName As String
    Public Property ObjectEntityName() As String
        Get
            Return _ObjectEntityName
        End Get
        Set(ByVal value As String)
            _ObjectEntityName = value
        End Set
    End Property

    Private _MasterID As Integer
    Public Property MasterID() As Integer
        Get
            Return _MasterID
        End Get
        Set(ByVal value As Integer)
            _MasterID = value
        End Set
    End Property

    Public WriteOnly Property DisplayMember() As String
        Set(ByVal value As String)
            ChkList.DisplayMember = value
        End Set
    End Property

    Public WriteOnly Property ValueMember() As String
        Set(ByVal value As String)
            ChkList.ValueMember = value
        End Set
    End Property

    ''' <summary>
    ''' When nothing is selected, the Integer -1 is converted to the String "-1".
    ''' </summary>
    Public Function GetSelectedBIEnityValue() As String
        If ChkList.SelectedIndex >= 0 Then
            Return ChkList.GetItemValue(ChkList.SelectedIndex)
        Else
            Return -1
        End If
    End Function

    Public Function GetSelectedObjectedName() As String
        Try
            If ChkList.SelectedIndex >= 0 Then
                ' This returns the link row's ID, not the item's. If no link row matches, -1 is
                ' returned.
                If Me.Current.Columns.Contains(_BIEnityName) Then
                    Dim Rows() As DataRow = Me.Current.Select(_BIEnityName & "=" & ChkList.GetItemValue(ChkList.SelectedIndex))
                    If Rows.Length > 0 Then Return Rows(0)("ID").ToString
                End If
            End If
            Return -1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The candidate query is SelectedQuery + " Where " + PWhereCondition, so a custom
    ''' SelectedQuery must not contain its own Where clause. For example, PBI_Entity "Hour" with the
    ''' default condition gives "Select * from Hour Where 1=1".
    ''' </summary>
    Public Sub FillDataSource(ByVal PBI_Entity As String, Optional ByVal PWhereCondition As String = "1=1", Optional ByVal SelectedQuery As String = "")
        Try
            Me._BIEnityName = PBI_Entity
            If SelectedQuery = "" Then
                SelectedQuery = "Select * from " & Me._BIEnityName
            End If
            ' For example, ObjectEntityName "Link", MasterEntity "PersonID" and MasterID 5 give
            ' "Select Distinct ID,Hour from Link Where PersonID=5".
            Dim SelectedQueryOForCurent As String = "Select Distinct ID," & _BIEnityName & " from " & _ObjectEntityName & " Where " & _MasterEntity & "=" & _MasterID
            DataSourceDt = New DataTable
            Current = New DataTable
            DataSourceDt = BussinessLayer.GeneralObject.GetData(SelectedQuery & " Where " & PWhereCondition)
            ' With MasterID 0 there is no master to link to, so Current stays an empty table and
            ' the save button is disabled.
            If Not Me._MasterID = 0 Then
                Current = BussinessLayer.GeneralObject.GetData(SelectedQueryOForCurent)
                Me.SimpleButton1.Enabled = True
            Else
                Me.SimpleButton1.Enabled = False
            End If
            ChkList.DataSource = Nothing
            ChkList.DataSource = DataSourceDt
            ChkList.UnCheckAll()
            Dim i As Integer = 0
            If Me.Current.Rows.Count > 0 Then
                ' Walks the items by index until GetItem returns Nothing, ticking each item that
                ' has a matching link row. When Current is empty, every item stays unticked from
                ' UnCheckAll.
                While Not Me.ChkList.GetItem(i) Is Nothing
                    If Me.Current.Select(_BIEnityName & "='" & Me.ChkList.GetItemValue(i) & "'").Length > 0 Then
                        ChkList.SetItemCheckState(i, CheckState.Checked)
                    Else
                        ChkList.SetItemCheckState(i, CheckState.Unchecked)
                    End If
                    i = i + 1
                End While
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub Save()
        Try
            Dim i As Integer = 0
            Dim SQL As String = ""
            Dim ListID As New List(Of Decimal)
            DeleteFailed = False
            ' Uses the same index walk as FillDataSource, stopping at the first index where
            ' GetItem returns Nothing.
            While Not Me.ChkList.GetItem(i) Is Nothing
                Dim Deleted As Boolean = True
                Try
                    ' Every listed item's link to this master is deleted first, ticked or not, so
                    ' unticked items end up unlinked. A failed delete shows a message and the
                    ' item is not inserted again.
                    GeneralRule.Exec("Delete from " & _ObjectEntityName & " Where " & _BIEnityName & "=" & ChkList.GetItemValue(i) & " and " & Me._MasterEntity & "=" & Me._MasterID)
                Catch
                    Deleted = False
                    DeleteFailed = True
                    MsgBox("امکان حذف ساعت ذیل بدلیل داشتن سابقه وجود ندارد" & Chr(13) & Chr(10) & ChkList.GetItemText(i), MsgBoxStyle.Exclamation, "")
                End Try
                If Deleted AndAlso ChkList.GetItemChecked(i) Then

                    Dim ObjectGeneral As New BussinessLayer.GeneralObject
                    ' Creates a new link entity by name. Its PropertyObject receives the column
                    ' values through reflection below.
                    Dim NewObj As Object = ObjectGeneral.CreateInsnatnceObjectFromSprcified(ObjectEntityName, True, Common.ObjUser.ID)
                    Dim targetProperty As PropertyInfo = NewObj.PropertyObject.GetType().GetProperty(Me._MasterEntity)
                    ' SetValue needs a value of the property's own type, so MasterID is converted
                    ' only when the type's full name contains "Decimal".
                    If targetProperty.PropertyType.FullName.Contains("Decimal") Then
                        targetProperty.SetValue(NewObj.PropertyObject, Convert.ToDecimal(Me._MasterID), Nothing)
                    Else
                        targetProperty.SetValue(NewObj.PropertyObject, Me._MasterID, Nothing)

                    End If
                    targetProperty = NewObj.PropertyObject.GetType().GetProperty(Me._BIEnityName)
                    ' The item value is assigned exactly as ChkList returns it, with no
                    ' conversion.
                    targetProperty.SetValue(NewObj.PropertyObject, Me.ChkList.GetItemValue(i), Nothing)

                    NewObj.Save(ObjectControl.Insert)
                    ' Collects the ID of the row just inserted, to pass out through SaveOver.
                    ListID.Add(NewObj.PropertyObject.ID)
                End If
                i = i + 1
            End While
            ' Raised even when some deletes failed; the list then holds only the inserts that ran.
            RaiseEvent SaveOver(ListID)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


#End Region

#Region "EventHandling"
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Save()
            ' Any exception thrown by Save skips this message and shows its own text instead.
            If Not DeleteFailed Then
                MsgBox("عمليات با موفقيت انجام شد", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try


    End Sub

    Private Sub PropertyList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Hides the button on load unless ShowSave was set before Load.
        If Not _ShowSaveSet Then SimpleButton1.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' Only unticks the items and touches no data; a Save after this would delete every listed link
    ''' and insert none.
    ''' </summary>
    Public Sub Reset()
        Me.ChkList.UnCheckAll()
    End Sub

End Class
