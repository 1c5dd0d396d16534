' SelnoFenGrid is a DevExpress grid control that fills itself at run time by calling a named
' method, late bound, on an object obtained from the business layer for the address held in
' SelnoFenPropertyObjectAddress. On Load it sets the group panel text and, if SelnoFenAutoLoad is
' set, runs SelnoFenLoadData, which calls Fill and then PopulateLookUpEdit. Fill can rebuild the
' columns from the object's ColumnDescription dictionary before binding the result.
' SelnoFenControlMode decides whether the columns can be edited and is applied again each time
' columns are rebuilt. Every helper works on the last view in ViewCollection.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpressUtility
Imports System.Windows.Forms
Imports System.ComponentModel
Imports CysaDex
Imports DataAccessLayer
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.Drawing.Design
Public Class SelnoFenGrid
    Inherits GridControl

    ''' <summary>
    ''' Designer constructor: MyClass.New runs the parameterless constructor first, so
    ''' InitializeComponent runs only once, and the grid is then added to the container so that it
    ''' is disposed along with it.
    ''' </summary>
    Public Sub New(ByVal container As IContainer)
        MyClass.New()

        If container IsNot Nothing Then
            container.Add(Me)
        End If
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private objectAddress As String
    <System.ComponentModel.Description("اسم شئ برای گرفتن اطلاعات")> _
    <Category("SelnoFen HIS")> _
    Public Property SelnoFenPropertyObjectAddress() As String
        Get
            Return objectAddress

        End Get
        Set(ByVal value As String)
            objectAddress = value
        End Set
    End Property
    Public Property SelnoFenFunctionName As String
    Public Property SelnoFenFunctionArgs As Object()
    Public Property SelnoFenAutoLoad As Boolean = True
    Public Property SelnoFenAutoGenerateColumns As Boolean = False
    ''' <summary>
    ''' Backing field only; the menu component is attached or detached in the property setter.
    ''' </summary>
    Private _SelnoFenGridMenu As Boolean
    Private _ControlMode As ObjectControl
    ''' <summary>
    ''' Setting true points SelnoFenGridMenu1 at this grid and setting false detaches it; in design
    ''' mode the menu is left unchanged.
    ''' </summary>
    Public Property SelnoFenGridMenu() As Boolean
        Get
            Return _SelnoFenGridMenu
        End Get
        Set(ByVal value As Boolean)
            _SelnoFenGridMenu = value
            If value And Not DesignMode Then
                SelnoFenGridMenu1.GridControl = Me
            ElseIf Not DesignMode Then
                SelnoFenGridMenu1.GridControl = Nothing
            End If
        End Set
    End Property
    <System.ComponentModel.Description("حالت کنترل ")> _
    <Category("SelnoFen HIS")> _
    Public Property SelnoFenControlMode As ObjectControl
        Get
            Return _ControlMode
        End Get
        Set(ByVal value As ObjectControl)
            _ControlMode = value
            ' This applies to the columns that exist when the property is set; GenerateColumns
            ' applies it again to the columns it makes, and Fill a ShowData mode to those it binds.
            If Not DesignMode Then
                ' Every mode other than ShowData makes all columns editable.
                Select Case value
                    Case ObjectControl.ShowData
                        For Each ColInfo As DevExpress.XtraGrid.Columns.GridColumn In MainGridView.Columns
                            ColInfo.OptionsColumn.AllowEdit = False
                        Next

                    Case Else
                        For Each ColInfo As DevExpress.XtraGrid.Columns.GridColumn In MainGridView.Columns
                            ColInfo.OptionsColumn.AllowEdit = True
                        Next
                End Select
            End If
        End Set
    End Property
    Public ReadOnly Property MainGridView() As Grid.GridView
        Get
            ' Takes the most recently added view; PopulateLookUpEdit, both GenerateColumns
            ' overloads and SettingsFarsi use the same expression, so they all work on this view.
            ' An empty collection makes the index -1 and the lookup fails.
            Return ViewCollection(ViewCollection.Count - 1)
        End Get
    End Property

    Private Sub Fill(ByVal funcName As String, ByVal args As Object())
        Try
            If IsNothing(objectAddress) Or String.IsNullOrWhiteSpace(objectAddress) Then
                Throw New Exception("آبجکت آدرس خالی است")
            End If
            Cursor = Cursors.WaitCursor
            Dim _GeneralObj As New BussinessLayer.GeneralObject
            Dim DataPlaceBoxObject = _GeneralObj.CreateInsnatnceObjectFromSprcified(Me.objectAddress, False, 0)
            ' CallByName invokes the method late bound; with args Nothing, as SelnoFenLoadData
            ' passes for FindAll, the method is called with no arguments.
            Dim ReturnedData = CallByName(DataPlaceBoxObject, funcName, CallType.Method, args)
            ' Only the type name is compared. A DataTable supplies its first DataRow as the
            ' sample, and any other result is enumerated for its first item.
            If ReturnedData.GetType().Name = "DataTable" Then
                If DirectCast(ReturnedData, DataTable).Rows.Count > 0 And SelnoFenAutoGenerateColumns Then
                    GenerateColumns(ReturnedData.rows(0))
                End If
            Else
                ' Cast(Of Object) needs an IEnumerable, so a non-DataTable result that is not
                ' enumerable fails here and the exception is rethrown below.
                If Enumerable.Any(Enumerable.Cast(Of Object)(ReturnedData)) And SelnoFenAutoGenerateColumns Then
                    GenerateColumns(Enumerable.First(Enumerable.Cast(Of Object)(ReturnedData)))
                End If
            End If

            ' DataSource is assigned after the columns are generated, so the binding sees the new
            ' column set.
            Me.DataSource = ReturnedData
            ' Only ShowData is reapplied, so that columns present after binding are made read-only
            ' as well.
            If _ControlMode = ObjectControl.ShowData Then SelnoFenControlMode = _ControlMode
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored before rethrowing, so a failed load does not leave the wait
            ' cursor showing.
            Cursor = Cursors.Default
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Exceptions from SelnoFenLoadData are rethrown out of the Load event to the host form.
    ''' </summary>
    Private Sub HISGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not Me.DesignMode Then
                SettingsFarsi()
            End If
            If SelnoFenAutoLoad And Not DesignMode Then
                SelnoFenLoadData()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Every column whose FieldName contains "BI_" or "MW_" anywhere gets a lookup editor. The
    ''' field name is used as the object address, FindBaseInfo is called on that object with no
    ''' arguments, and the editor stores ID while showing Description. The catch ignores errors, so
    ''' the first failure ends the loop and only the columns already handled keep their editors.
    ''' </summary>
    Private Sub PopulateLookUpEdit()
        Try
            Dim view As Grid.GridView = ViewCollection(ViewCollection.Count - 1)
            For Each Col As Columns.GridColumn In view.Columns
                If Col.FieldName.Contains("BI_") Or Col.FieldName.Contains("MW_") Then
                    Dim RepositoryLookUp As New RepositoryItemLookUpEdit()
                    Dim _GeneralObj As New BussinessLayer.GeneralObject
                    RepositoryLookUp.Columns.Clear()
                    Dim ColumnID As New LookUpColumnInfo()
                    ColumnID.FieldName = "ID"
                    ColumnID.Visible = False

                    Dim Column As New LookUpColumnInfo()
                    Column.FieldName = "Description"
                    Column.Caption = ""

                    RepositoryLookUp.Columns.Add(ColumnID)
                    RepositoryLookUp.Columns.Add(Column)
                    RepositoryLookUp.DataSource = CallByName(_GeneralObj.CreateInsnatnceObjectFromSprcified(Col.FieldName, False, 0), "FindBaseInfo", CallType.Method)
                    RepositoryLookUp.DisplayMember = "Description"
                    RepositoryLookUp.ValueMember = "ID"
                    Col.ColumnEdit = RepositoryLookUp
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds one column for each ColumnDescription entry, using the key as the field name and the
    ''' value as the caption, with Contains auto-filtering, centred headers and far-aligned cells.
    ''' ColumnDescription is read late bound, so the object must expose a member with that name.
    ''' </summary>
    Public Sub GenerateColumns()
        Try
            If IsNothing(objectAddress) Then
                Throw New Exception("آبجکت خالی است")
            End If
            Dim _GeneralObj As New BussinessLayer.GeneralObject
            Dim MainView As Grid.GridView = ViewCollection(ViewCollection.Count - 1)
            ' Existing columns are cleared first, so repeated calls never duplicate columns.
            MainView.Columns.Clear()
            Dim DataPlaceBoxObject = _GeneralObj.CreateInsnatnceObjectFromSprcified(Me.objectAddress, False, 0)
            If DataPlaceBoxObject Is Nothing Then
                Throw New Exception("آبجکت در لایه بیزنسس یافت نشد")
            End If
            Dim Pobject As Dictionary(Of String, String) = DataPlaceBoxObject.ColumnDescription
            For Each item As KeyValuePair(Of String, String) In Pobject
                Dim NewCol As New Columns.GridColumn
                NewCol.FieldName = item.Key
                NewCol.Caption = item.Value.ToString
                NewCol.Visible = True
                NewCol.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
                NewCol.AppearanceCell.Options.UseTextOptions = True
                NewCol.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                NewCol.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                MainView.Columns.Add(NewCol)
            Next
            ' Assigning the property runs its setter, which applies the current mode to the
            ' columns just created.
            SelnoFenControlMode = _ControlMode
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sample-driven overload used by Fill: an entry becomes a column only if the sample's type has
    ''' a public property with that key and the caption differs from the key. For example, with
    ''' {"Name": "Full name", "Code": "Code"} and a sample exposing both properties, only Name gets
    ''' a column. It sets no auto-filter condition and does not reapply the control mode.
    ''' </summary>
    Public Sub GenerateColumns(ByVal Pobject As Object)
        Try

            If IsNothing(objectAddress) Then
                Throw New Exception("آبجکت خالی است")
            End If
            Dim MainView As Grid.GridView = ViewCollection(ViewCollection.Count - 1)
            MainView.Columns.Clear()
            Dim _GeneralObj As New BussinessLayer.GeneralObject
            Dim DataPlaceBoxObject = _GeneralObj.CreateInsnatnceObjectFromSprcified(Me.objectAddress, False, 0)
            If DataPlaceBoxObject Is Nothing Then
                Throw New Exception("آبجکت در لایه بیزنسس یافت نشد")
            End If
            Dim NewPobject As Dictionary(Of String, String) = DataPlaceBoxObject.ColumnDescription
            For Each item As KeyValuePair(Of String, String) In NewPobject
                ' GetProperty is matched by exact name, so keys with no matching property on the
                ' sample are skipped silently.
                If Not IsNothing(Pobject.GetType.GetProperty(item.Key)) Then
                    If item.Value <> item.Key Then
                        Dim NewCol = MainView.Columns.AddField(item.Key)
                        NewCol.Caption = item.Value.ToString
                        NewCol.Visible = True
                        NewCol.AppearanceCell.Options.UseTextOptions = True
                        NewCol.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                        NewCol.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                    End If
                End If
              
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' An empty or blank SelnoFenFunctionName falls back to FindAll with no arguments, and
    ''' SelnoFenFunctionArgs is then ignored. Lookup editors are attached only after Fill, because
    ''' they go on whichever columns exist at that point.
    ''' </summary>
    Sub SelnoFenLoadData()
        Try
            If String.IsNullOrWhiteSpace(SelnoFenFunctionName) Then
                Fill("FindAll", Nothing)

            Else
                Fill(SelnoFenFunctionName, SelnoFenFunctionArgs)
            End If
            PopulateLookUpEdit()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Sets the group panel prompt on the main view; HISGrid_Load calls it only outside design
    ''' mode.
    ''' </summary>
    Sub SettingsFarsi()
        Dim MainView As Grid.GridView = ViewCollection(ViewCollection.Count - 1)
        MainView.GroupPanelText = "برای گروه بندی ستون مورد نظر را به این مکان بکشید"
    End Sub
    ''' <summary>
    ''' Delegates to SelnoFenGridMenu1, so the layout is loaded from whatever the menu component
    ''' keeps.
    ''' </summary>
    Sub LoadLayOut()
        SelnoFenGridMenu1.LoadLayout()
    End Sub
 

   
End Class
