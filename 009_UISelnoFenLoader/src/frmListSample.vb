' A lookup dialog that loads rows from a business-layer class chosen at run time and hands back
' the key of the row the user picks. The caller sets ObjectName, and optionally FunctionName,
' ValueMember and ValueMember2, before the form loads. Load calls Fill, which creates the class by
' reflection from BussinessLayer.dll in the startup folder, binds its data to the grid, shapes the
' columns and raises CompleteData. A double-click or Enter reads the ValueMember properties of the
' focused row object into SelectedID and SelectedID2 and closes the form with OK.
#Region "Imports"
Imports System
Imports System.Reflection
Imports BussinessLayer
Imports GeneralObjects
Imports DevExpress.XtraEditors.Controls


#End Region
Public Class FrmlistSample
    ''' <summary>
    ''' Raised at the end of Fill, after the grid has been bound and its columns adjusted.
    ''' </summary>
    Public Event CompleteData()
    Public Property FunctionName() As String
        Get
            Return _FunctionName
        End Get
        Set(ByVal value As String)
            _FunctionName = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the focused row when a row is chosen; the caller reads it after the dialog
    ''' returns OK.
    ''' </summary>
    Public Property SelectedID() As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            _ID = value
        End Set
    End Property

    Public Property SelectedID2() As Object
        Get
            Return _ID2
        End Get
        Set(ByVal value As Object)
            _ID2 = value
        End Set
    End Property
    Public Property ObjectName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal value As String)
            _ObjectName = value
        End Set
    End Property
    ''' <summary>
    ''' Names a public property of the bound row objects. It is read by reflection, so it must match
    ''' that property name exactly.
    ''' </summary>
    Public Property ValueMember() As String
        Get
            Return _ValueMember
        End Get
        Set(ByVal value As String)
            _ValueMember = value
        End Set
    End Property

    ''' <summary>
    ''' Optional second key; an empty string skips the second read.
    ''' </summary>
    Public Property ValueMember2() As String
        Get
            Return _ValueMember2
        End Get
        Set(ByVal value As String)
            _ValueMember2 = value
        End Set
    End Property

#Region "Declares"
    Dim _FunctionName As String
    Dim _ID As Object
    Dim _ID2 As Object
    Dim _ObjectName As String
    Dim _ValueMember As String
    Dim _ValueMember2 As String

#End Region

    Private Sub GridControl1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        ' A mouse double-click off the data rows (a column header, the filter row, empty space) picks nothing.
        If TypeOf e Is MouseEventArgs AndAlso Not GridView1.CalcHitInfo(CType(e, MouseEventArgs).Location).InDataRow Then Exit Sub
        Try
            ' If no row is focused or the row has no property named ValueMember, the dialog
            ' stays open and SelectedID keeps its previous value.
            _ID = GridView1.GetFocusedRow.GetType.GetProperty(_ValueMember).GetValue(GridView1.GetFocusedRow, Nothing)
        Catch ex As Exception
            Exit Sub
        End Try
        Try

            ' If this read fails, _ID has already been updated but the dialog stays open.
            If _ValueMember2 <> "" Then
                _ID2 = GridView1.GetFocusedRow.GetType.GetProperty(_ValueMember2).GetValue(GridView1.GetFocusedRow, Nothing)
            End If

        Catch ex As Exception
            Exit Sub
        End Try

        ' The dialog reports OK only when the requested keys were read.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets edit permission on every column and makes the auto-filter row match by substring.
    ''' </summary>
    Private Sub FilterContain(ByRef Grdview As DevExpress.XtraGrid.Views.Grid.GridView, ByVal PEdit As Boolean)
        Try
            For Each Col As DevExpress.XtraGrid.Columns.GridColumn In Grdview.Columns
                Col.OptionsColumn.AllowEdit = PEdit
                Col.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Replaces the grid's columns with one per dictionary entry: the key gives the field name and
    ''' the value gives the caption. Index counts only added columns, so display order follows
    ''' dictionary order with no gaps.
    ''' </summary>
    Private Sub GenrateColumns(ByVal PDic As Dictionary(Of String, String))

        Try
            If PDic Is Nothing Then Exit Sub
            GridView1.Columns.Clear()
            Dim Index As Integer = 0
            For Each KeyValue As KeyValuePair(Of String, String) In PDic
                ' Entries whose value is "xxx" or whose key is "ID" get no column.
                If KeyValue.Value <> "xxx" And KeyValue.Key <> "ID" Then

                    Dim NewColumn As New DevExpress.XtraGrid.Columns.GridColumn
                    NewColumn.Caption = KeyValue.Value
                    ' Only the text before the first dot is bound. For example, "Customer.Name"
                    ' binds to field "Customer".
                    NewColumn.FieldName = KeyValue.Key.Split(".")(0)
                    NewColumn.Visible = False
                    NewColumn.VisibleIndex = Index
                    GridView1.Columns.Add(NewColumn)
                    Index = Index + 1
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Sub Fill()
        Try
            Dim ObjName As String = _ObjectName
            ' For example, "Customer" becomes "CustomerLayer", which is created as
            ' BussinessLayer.CustomerLayer with case ignored and a single constructor argument of
            ' 1.
            If Not ObjName.EndsWith("Layer") Then ObjName += "Layer"

            Dim functionresult As Object = Nothing
            Dim LayerAssembly As Assembly
            LayerAssembly = Assembly.LoadFile(Application.StartupPath & "\BussinessLayer.dll")

            If Not IsNothing(LayerAssembly) Then

                Dim Obj As Object = LayerAssembly.CreateInstance(("BussinessLayer." & ObjName), True, BindingFlags.CreateInstance, Nothing, New Object(0) {1}, Nothing, Nothing)
                ' If the type is not found, the form closes without an OK result.
                If Obj Is Nothing Then
                    Me.Close()
                    Exit Sub
                End If
                ' With no FunctionName, the class must expose FindBaseInfoList and
                ' ColumnDescription. Both are called late-bound.
                If _FunctionName = "" Then
                    functionresult = Obj.FindBaseInfoList
                    GenrateColumns(Obj.ColumnDescription)
                    Try
                        ' A query result is turned into a list. If the cast fails, the result is
                        ' bound as it is.
                        Me.GridControl1.DataSource = CType(functionresult, IQueryable(Of Object)).ToList
                    Catch ex As Exception
                        Me.GridControl1.DataSource = functionresult
                    End Try


                Else
                    Try
                        ' The named member is read as a property or a parameterless call. On
                        ' failure, a message box shows the name and the exception text, the grid
                        ' stays unbound, and Fill carries on.
                        Me.GridControl1.DataSource = CallByName(Obj, _FunctionName, CallType.Get)
                    Catch ex As Exception
                        MsgBox("تابع مشخص شده ممكن است در لايه بزينس نباشد " & _FunctionName & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "SelnoFenCombo")
                    End Try
                End If
                Me.GridView1.BestFitColumns()
                FilterContain(GridView1, False)
                Try
                    ' Hides the ID column when there is one; a grid without it is ignored.
                    GridView1.Columns("ID").Visible = False
                Catch ex1 As Exception
                End Try

                RaiseEvent CompleteData()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Fill runs on Load, so the properties must be set before the form is shown. Any error is
    ''' rethrown after the cursor is restored.
    ''' </summary>
    Private Sub FrmlistSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            Fill()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Throw ex
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Opacity = Me.Opacity + 1
        If Me.Opacity >= 1 Then
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the double-click path. Because e is Nothing, the hit test is skipped
            ' and the focused row is used.
            GridControl1_DoubleClick(Nothing, Nothing)
        End If
    End Sub

   
End Class
