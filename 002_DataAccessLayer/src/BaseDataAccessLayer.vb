' Gives derived data-access classes a shared LINQ data context, the acting user's ID and a save
' path that works on any entity object through reflection. Sumbit finds the entity's table on the
' context, stamps common fields, queues an insert or delete, submits, then passes the object to
' SyncHistoryEntity. That method copies the entity into a matching history object, fills empty
' audit fields, inserts it, and links the entity and history rows to each other with direct SQL
' updates. MakeHistory runs the history step on its own.
Imports System.Reflection
Imports System.Reflection.BindingFlags
Imports Persia
Imports SelnoFenEnum
Public MustInherit Class BaseDataAccessLayer

    ''' <summary>
    ''' Created in the constructor; Sumbit creates it again on insert if it is Nothing.
    ''' </summary>
    Protected Db As DataModelDataContext
    ''' <summary>
    ''' Written into the Creator field of history rows and passed to SetCommonFieldValue.
    ''' </summary>
    Protected UserTableID As Integer

    Public Sub New(ByVal PUserID As Integer)
        Try
            Db = New DataModelDataContext
            UserTableID = PUserID
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Only Insert and Update make history. The context must expose the type name plus "Histories"
    ''' (Invoice gives InvoiceHistories), and Common must create the type name plus "History", or
    ''' the method returns without error.
    ''' </summary>
    Protected Sub SyncHistoryEntity(ByVal Action As ObjectControl, ByRef ObjDataObject As Object)
        Try
            If Action = ObjectControl.Insert Or Action = ObjectControl.Update Then
                Dim ObjDataObjectType As String = ObjDataObject.GetType.Name
                Dim DatabaseEntityProperty As PropertyInfo = Me.Db.GetType.GetProperties.Where(Function(x) x.Name = ObjDataObjectType & "Histories").FirstOrDefault
                If DatabaseEntityProperty Is Nothing Then Exit Sub
                Dim c As New Common
                Dim ObjectHistory As Object = c.CreateInsnatnceObjectFromSprcified(ObjDataObjectType & "History")
                If ObjectHistory Is Nothing Then Exit Sub
                c.CopyObjectForUpdate(ObjDataObject, ObjectHistory)
                Dim auditProperty As PropertyInfo = ObjectHistory.GetType.GetProperties.Where(Function(x) x.Name = "CreateDate" Or x.Name = "CreatedDate").FirstOrDefault
                If Not IsNothing(auditProperty) Then
                    ' Audit fields are set only when still null, so values copied from the entity
                    ' are kept.
                    If auditProperty.GetValue(ObjectHistory, Nothing) Is Nothing Then auditProperty.SetValue(ObjectHistory, c.Today, Nothing)
                End If
                auditProperty = ObjectHistory.GetType.GetProperties.Where(Function(x) x.Name = "Creator").FirstOrDefault
                If Not IsNothing(auditProperty) Then
                    If auditProperty.GetValue(ObjectHistory, Nothing) Is Nothing Then auditProperty.SetValue(ObjectHistory, UserTableID, Nothing)
                End If
                auditProperty = ObjectHistory.GetType.GetProperties.Where(Function(x) x.Name = "Time").FirstOrDefault
                If Not IsNothing(auditProperty) Then
                    If auditProperty.GetValue(ObjectHistory, Nothing) Is Nothing Then auditProperty.SetValue(ObjectHistory, c.GetTime, Nothing)
                End If
                auditProperty = ObjectHistory.GetType.GetProperties.Where(Function(x) x.Name = "ChangeDateEng").FirstOrDefault
                If Not IsNothing(auditProperty) Then
                    ' Unlike the other audit fields, ChangeDateEng is always overwritten with the
                    ' current date.
                    auditProperty.SetValue(ObjectHistory, Now.Date, Nothing)
                End If
                CallByName(DatabaseEntityProperty.GetValue(Db, Nothing), "InsertOnSubmit", CallType.Method, ObjectHistory)
                ' Submitting here, before the SQL updates below, gives the history object the ID
                ' they need.
                CallByName(Db, "SubmitChanges", CallType.Method, Nothing)
                ' If the entity has a property such as InvoiceHistory, its row is pointed at the
                ' new history row.
                DatabaseEntityProperty = ObjDataObject.GetType.GetProperty(ObjDataObjectType & "History")
                If Not IsNothing(DatabaseEntityProperty) Then
                    Dim Stm As String = "Update " & ObjDataObjectType & " Set " & ObjDataObjectType & "History=" & ObjectHistory.ID & " Where ID=" & ObjDataObject.ID
                    Call GeneralRule.Exec(Stm)
                End If
                ' This is the reverse link: the history row's property named after the entity type
                ' gets the entity's ID.
                DatabaseEntityProperty = ObjectHistory.GetType.GetProperty(ObjDataObjectType)
                If Not IsNothing(DatabaseEntityProperty) Then
                    Dim Stm As String = "Update " & ObjDataObjectType & "History  Set " & ObjDataObjectType & "=" & ObjDataObject.ID & " Where ID=" & ObjectHistory.ID
                    Call GeneralRule.Exec(Stm)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Sets the next ID as MAX(ID)+1 of the table in the schema that INFORMATION_SCHEMA gives for
    ''' the type name. A max of 41 gives 42, and an empty table gives ISNULL 0, so 1. CTypeDynamic
    ''' converts the value to the ID property's type.
    ''' </summary>
    Private Sub SetID(ByRef ObjDataObject As Object)
        Try
            Dim IdProp As PropertyInfo = ObjDataObject.GetType.GetProperties.Where(Function(x) x.Name = "ID").FirstOrDefault
            Dim schema As String = GeneralRule.ExecuteScaller("select distinct TABLE_SCHEMA from INFORMATION_SCHEMA.COLUMNS where TABLE_NAME='" & ObjDataObject.GetType.Name & "'").ToString
            Dim id As Object = GeneralRule.ExecuteScaller("Select ISNULL(MAX(ID),0)+1 as ID from " & schema & "." & ObjDataObject.GetType.Name)
            IdProp.SetValue(ObjDataObject, CTypeDynamic(id, IdProp.PropertyType), Nothing)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Protected Sub Sumbit(ByVal ObjDataObject As Object, ByVal Action As ObjectControl)
        Try
            Dim c As New Common
            If Action = ObjectControl.Insert Then
                If Db Is Nothing Then
                    Db = c.CreateInsnatnceObject(Common.DataContextName)
                End If
                ' Only types whose names start with "BI_" get their ID assigned here.
                If ObjDataObject.GetType.Name.StartsWith("BI_") Then SetID(ObjDataObject)
            End If

            ' Three plural forms are tried in turn. Category gives Categorys, then Categoryes,
            ' then Categories, with the last letter dropped before "ies".
            Dim TableName As String = ObjDataObject.GetType.Name
            If Not TableName.EndsWith("s") Then
                TableName = TableName & "s"
            End If
            Dim DatabaseEntityProperty As PropertyInfo = Db.GetType.GetProperties.Where(Function(x) x.Name = TableName).FirstOrDefault
            If DatabaseEntityProperty Is Nothing Then
                TableName = ObjDataObject.GetType.Name & "es"
                DatabaseEntityProperty = Db.GetType.GetProperties.Where(Function(x) x.Name = TableName).FirstOrDefault
                If DatabaseEntityProperty Is Nothing Then
                    TableName = ObjDataObject.GetType.Name.Substring(0, ObjDataObject.GetType.Name.Length - 1) & "ies"
                    DatabaseEntityProperty = Db.GetType.GetProperties.Where(Function(x) x.Name = TableName).FirstOrDefault
                End If

            End If
            Dim gr As New GeneralRule
            gr.SetCommonFieldValue(ObjDataObject, Action, UserTableID)
            ' Update queues nothing; the context's tracked changes are written by SubmitChanges.
            If Action = ObjectControl.Insert Then
                CallByName(DatabaseEntityProperty.GetValue(Db, Nothing), "InsertOnSubmit", CallType.Method, ObjDataObject)
            ElseIf Action = ObjectControl.Delete Then
                CallByName(DatabaseEntityProperty.GetValue(Db, Nothing), "DeleteOnSubmit", CallType.Method, ObjDataObject)
            End If
            CallByName(Db, "SubmitChanges", CallType.Method, Nothing)
            ' History runs after the submit, so the entity's ID is already set when the link
            ' statements use it.
            SyncHistoryEntity(Action, ObjDataObject)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns "0" when the object has no ID property, otherwise the ID as text.
    ''' </summary>
    Protected Function FindIDValue(Pobject As Object) As String
        Try
            Dim DatabaseTableProperty As PropertyInfo = Pobject.GetType.GetProperties.Where(Function(x) x.Name = "ID").FirstOrDefault
            If DatabaseTableProperty Is Nothing Then Return "0"
            Return DatabaseTableProperty.GetValue(Pobject, Nothing).ToString
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Sub MakeHistory(ByVal PAction As ObjectControl, ByRef DataAccessOrginalObject As Object)
        Try
            ' A Nothing object is skipped rather than passed to SyncHistoryEntity.
            If DataAccessOrginalObject Is Nothing Then Exit Sub
            SyncHistoryEntity(PAction, DataAccessOrginalObject)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
