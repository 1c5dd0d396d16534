''' <summary>
''' Tab control that builds one page per record of a list taken from the business layer. LoadObject
''' creates a business object from the BussinessObject name and then picks a data source. That
''' source is base info from GeneralRule when no object is created, otherwise FindBaseInfo,
''' FindAllByCondition, or the member named in FunctionName. LoadTabPage then rebuilds the pages,
''' each showing the record's Description with its ID as Tag. A single content control is shared
''' between pages and moved by RefreshPageControl, and the selected page's Tag feeds
''' GetSelectedValue and GenerateCurrentCodition.
''' </summary>
Public Class SelnoFenTabmanager
    Inherits DevExpress.XtraTab.XtraTabControl
    Private ObjectRelated As Object
    Private ListDataSource As Object
#Region "Properties"
    Private _BussinessObject As String
    Public Property BussinessObject() As String
        Get
            Return _BussinessObject
        End Get
        Set(ByVal value As String)
            _BussinessObject = value
        End Set
    End Property
    ''' <summary>
    ''' Content control that LoadObject takes from the first page holding controls and
    ''' RefreshPageControl moves onto the selected page.
    ''' </summary>
    Public ObjectControlContainer As Object
    Private _FunctionName As String
    Public Property FunctionName() As String
        Get
            Return _FunctionName
        End Get
        Set(ByVal value As String)
            _FunctionName = value
        End Set
    End Property
    Private _WhereCondition As String
    Public Property WhereCondition() As String
        Get
            Return _WhereCondition
        End Get
        Set(ByVal value As String)
            _WhereCondition = value
        End Set
    End Property
    Private _BaseWhereCondition As String
    Public Property BaseWhereCondition() As String
        Get
            Return _BaseWhereCondition
        End Get
        Set(ByVal value As String)
            _BaseWhereCondition = value
        End Set
    End Property

#End Region
#Region "Method"
    Private Sub GetRelatedObject()
        Try
            Dim GeneralObject As New BussinessLayer.GeneralObject
            ObjectRelated = Nothing
            ObjectRelated = GeneralObject.CreateInsnatnceObjectFromSprcified(_BussinessObject, False, 0)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub LoadTabPage()
        Try
            If ListDataSource Is Nothing Then Exit Sub
            Me.TabPages.Clear()
            ' Elements are read late-bound, so each must expose Description and ID; an ID of 12
            ' gives a page named T12 tagged 12.
            For Each elm In ListDataSource
                Dim TabElm As New DevExpress.XtraTab.XtraTabPage
                TabElm.Text = elm.Description
                TabElm.Tag = (elm.ID)
                TabElm.Name = "T" & elm.ID
                Me.TabPages.Add(TabElm)

            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Public Sub LoadObject(ByVal PWhereCondition As String)
        Try
            ' The condition is kept in the field, so later calls to the parameterless LoadObject
            ' reuse it.
            _WhereCondition = PWhereCondition
            LoadObject()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Function GetSelectedValue() As Object
        If SelectedTabPage Is Nothing Then Return Nothing
        Return SelectedTabPage.Tag
    End Function
    Public Function GenerateCurrentCodition() As String
        If SelectedTabPage Is Nothing Then Return "0=0"
        ' With BussinessObject CityID and a selected tab tagged 12 this returns CityID=12; with no
        ' tab selected the always-true 0=0 is returned.
        Return _BussinessObject & "=" & SelectedTabPage.Tag
    End Function

    Public Sub RefreshPageControl()
        If SelectedTabPage Is Nothing Then Exit Sub
        ' Adding the control to this page takes it off whichever page held it before, so it
        ' appears on one page at a time.
        SelectedTabPage.Controls.Clear()
        SelectedTabPage.Controls.Add(ObjectControlContainer)

    End Sub

    Public Sub LoadObject()
        Try
            ' The container is picked up before LoadTabPage clears the pages that hold it.
            For Each TabElm As DevExpress.XtraTab.XtraTabPage In (TabPages)
                If TabElm.Controls.Count > 0 Then
                    ObjectControlContainer = TabElm.Controls(0)
                    Exit For
                End If
            Next

            GetRelatedObject()

            Dim GeneralRule As New DataAccessLayer.GeneralRule
            If ObjectRelated Is Nothing Then
                ListDataSource = GeneralRule.FindBaseInfo(_BussinessObject)
            ElseIf _FunctionName = "" Then
                If _WhereCondition = "" And BaseWhereCondition = "" Then
                    ListDataSource = ObjectRelated.FindBaseInfo()
                Else
                    ' An empty part becomes 1=1 so the joined text stays a valid condition, e.g. a
                    ' WhereCondition of Active=1 with no base gives Active=1 and 1=1. The
                    ' replacement is written back, so later calls see non-empty fields and take
                    ' this branch again.
                    If BaseWhereCondition = "" Then _BaseWhereCondition = " 1=1 "
                    If _WhereCondition = "" Then _WhereCondition = " 1=1 "
                    ListDataSource = ObjectRelated.FindAllByCondition((_WhereCondition & " and " & _BaseWhereCondition))
                End If

            Else
                Try
                    If _WhereCondition = "" And BaseWhereCondition = "" Then
                        ' CallType.Get invokes the member named in FunctionName with no argument
                        ' here, and with the joined condition as its only argument below.
                        ListDataSource = Microsoft.VisualBasic.CallByName(ObjectRelated, _FunctionName, CallType.Get)
                    Else
                        If _BaseWhereCondition = "" Then _BaseWhereCondition = " 1=1 "
                        If _WhereCondition = "" Then _WhereCondition = " 1=1 "
                        ListDataSource = Microsoft.VisualBasic.CallByName(ObjectRelated, _FunctionName, CallType.Get, (_WhereCondition & " and " & _BaseWhereCondition))

                    End If
                Catch ex As Exception
                    ' After this message the error is passed on to the caller and the tabs are not
                    ' rebuilt.
                    MsgBox("تابع مشخص شده ممكن است در لايه بزينس نباشد " & _FunctionName & vbCrLf & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "SelnoFenCombo")
                    Throw
                End Try
            End If

            LoadTabPage()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

End Class
