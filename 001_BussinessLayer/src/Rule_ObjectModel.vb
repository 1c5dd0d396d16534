' Declares two generic contracts over an entity type: one exposing a decimal ID, text labels and
' the wrapped entity, and one for saving, querying, loading by decimal ID and recording history.
Imports DataAccessLayer
Imports Dynamic


Public Interface IObjectModel(Of ObjectType)
    Property ID() As Decimal
    Property Description() As String
    Property FullName() As String
    Property PropertyObject() As ObjectType
End Interface

Public Interface IRule(Of ObjectType)
    Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
    Function FindBaseInfo() As Object
    Function FindBaseInfoList() As Object
    Function GetList(Of T)(ByVal Sql As String, ByVal Param As String) As List(Of T)
    Function FindAll() As IQueryable(Of ObjectType)
    Sub GetOne(ByVal Id As Decimal)
    Function RefreshObject() As ObjectType
    Sub ClearAll()
    Function ReturnOne(ByVal Id As Decimal) As ObjectType
    ''' <summary>
    ''' ObjDataObject is passed ByRef, so an implementation may replace the caller's reference.
    ''' </summary>
    Sub SaveHistoryObject(ByVal Action As DataAccessLayer.ObjectControl, ByRef ObjDataObject As Object)
End Interface
