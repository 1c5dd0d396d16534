Option Compare Text
Imports System.Reflection
Imports System.Data.Linq.Mapping
Imports DataAccessLayer
Imports System.Linq.Dynamic

''' <summary>
''' Generic business layer over one LINQ to SQL entity type. It keeps a working instance in
''' tmpObject and uses the inherited DB context. It finds the entity's table by its type name and a
''' schema lookup, and offers load, find, save, delete, delete-logging and column-description
''' helpers. DB, Db and db all name the same inherited member, because Visual Basic is
''' case-insensitive.
''' </summary>
Public Class ObjectLayer(Of ObjectType)
    Inherits DataAccessLayer.BaseDataAccessLayer
    Implements IRule(Of ObjectType)

    ''' <summary>
    ''' Always builds the working instance from the given type name through Common, so
    ''' PropertyObject is ready right after construction.
    ''' </summary>
    Sub New(ByVal PUserID As Integer, ByVal PObjectTypeName As String)
        MyBase.New(PUserID)
        _ObjectTypeName = PObjectTypeName
        Dim rc As New Common
        Try
            PropertyObject = rc.CreateInsnatnceObjectFromSprcified(PObjectTypeName)
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' Builds the working instance only when i &gt; 0. Otherwise PropertyObject stays Nothing until
    ''' a method that creates it on demand runs: GetQueryableObject, ClearAll, GetOne,
    ''' FillColumnDescription or FindAllByEntityCode.
    ''' </summary>
    Sub New(ByVal i As Integer, ByVal PObjectTypeName As String, ByVal PUserID As Integer)
        MyBase.New(PUserID)
        Try
            _ObjectTypeName = PObjectTypeName
            Dim rc As New Common

            If i > 0 Then
                PropertyObject = rc.CreateInsnatnceObjectFromSprcified(PObjectTypeName)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Write-only setter that feeds the inherited UserTableID. Delete and SaveDelete use
    ''' UserTableID to look up the user's FullName in UserAgents for the log entry.
    ''' </summary>
    Public WriteOnly Property UserID() As Decimal
        Set(ByVal value As Decimal)
            UserTableID = value
        End Set
    End Property
    Private _ColumnDescription As Dictionary(Of String, String)
    ''' <summary>
    ''' Lazy map from a property key to its display description. Keys are plain column property
    ''' names, or "AssocName.Description" / "AssocName.FullName" for foreign-key associations.
    ''' Setting it to Nothing makes the next read rebuild it through FillColumnDescription.
    ''' </summary>
    Public Property ColumnDescription() As Dictionary(Of String, String)
        Get
            If _ColumnDescription Is Nothing Then
                FillColumnDescription()
            End If
            Return _ColumnDescription
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            _ColumnDescription = value
        End Set
    End Property
    ''' <summary>
    ''' Working entity instance shared by Save, Delete, RefreshObject, GetOne, GetNextEntityCode and
    ''' the lookup helpers. GetOne replaces it, while Save reads it.
    ''' </summary>
    Dim tmpObject As ObjectType
    Public Property PropertyObject() As ObjectType
        Get

            Return tmpObject
        End Get
        Set(ByVal value As ObjectType)
            tmpObject = value
        End Set
    End Property

    Private _ObjectTypeName As String
    Public Property ObjectTypeName() As String
        Get
            Return _ObjectTypeName
        End Get
        Set(ByVal value As String)
            _ObjectTypeName = value
        End Set
    End Property


    ''' <summary>
    ''' Exposes the inherited data context. Assigning a new one changes the context that every later
    ''' query and submit in this layer uses.
    ''' </summary>
    Public Property CurrentObjectModel() As DataModelDataContext
        Get
            Return DB
        End Get
        Set(ByVal value As DataModelDataContext)
            DB = value
        End Set
    End Property
    Private _Description As String
    ''' <summary>
    ''' Filled on first read from the data context through the extension GetProperty, using the
    ''' fixed "dbo." prefix rather than GetSchema. In Visual Basic a Nothing string equals "", so an
    ''' unset value and an empty result both cause another lookup on the next read.
    ''' </summary>
    Public Property Description As String
        Get
            If _Description = "" Then
                _Description = DataAccessLayer.ExtensionClass. _
                GetProperty(Of DataAccessLayer.DataModelDataContext)(db, "dbo." & _ObjectTypeName)
            End If
            Return _Description
        End Get

        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
    ''' <summary>
    ''' برای بعضی اطلاعات بهتر است میزان دسترسی نیز چک شود
    ''' </summary>
    Protected Function GetEffectiveDate() As String
        ' Picks the latest EffectiveDate that is not after GeneralObject.Today: rows are filtered
        ' to those on or before today, sorted descending, and the top one is taken. For rows A < B
        ' < C with today between B and C, the result is B. No matching row, or any query error,
        ' gives the fixed placeholder string instead of an exception.
        Try
            Dim resDate As String = GeneralRule.ExecuteScaller("select top 1 EffectiveDate from " & _ObjectTypeName & " where '" & _
                                                               GeneralObject.Today & "' >= EffectiveDate  Order By EffectiveDate desc")
            If String.IsNullOrWhiteSpace(resDate) Then
                resDate = "0000/00/00"
            End If
            Return resDate
        Catch ex As Exception
                Return "0000/00/00"
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds _ColumnDescription from the entity's properties, reading only the first custom
    ''' attribute on each one. Column properties map to their MS_Description extended property,
    ''' falling back to the property name. Foreign-key associations map "Name.Description" or
    ''' "Name.FullName" to the related table's description. Each entry is added only if
    ''' GeneralObject.IsValid accepts the property.
    ''' </summary>
    Protected Sub FillColumnDescription()
        Dim rc As New Common
        Try
            _ColumnDescription = New Dictionary(Of String, String)
            Dim TableAddress As String = "DataAccessLayer.{0}"
            Dim Assem As Assembly
            Dim instance As Object
            Dim ResStr As String

            ' Needs an instance only to reflect over its runtime type. The instance is created
            ' from the generic type's name, not from _ObjectTypeName.
            If tmpObject Is Nothing Then
                tmpObject = rc.CreateInsnatnceObjectFromSprcified(GetType(ObjectType).Name)

            End If

            For Each obj As PropertyInfo In tmpObject.GetType().GetProperties
                ResStr = ""
                If obj.GetCustomAttributes(True).Length > 0 Then
                    If TypeOf obj.GetCustomAttributes(True)(0) Is ColumnAttribute Then
                        ' A BI_ or MW_ column whose type is not a DataAccessLayer type is marked
                        ' "xxx" and left out. Such a column is shown through its association entry
                        ' instead.
                        If obj.Name.ToString.StartsWith("BI_") Or obj.Name.ToString.StartsWith("MW_") _
                            Then
                            If Not obj.PropertyType.ToString.Contains("DataAccessLayer") Then
                                ResStr = "xxx"
                            End If
                        End If

                        If Not ResStr = "xxx" Then

                            ' Reads the column's MS_Description through the schema-qualified table
                            ' name, so tables outside dbo resolve correctly.
                            ResStr = CType(obj.GetCustomAttributes(True)(0), ColumnAttribute). _
                                GetProperty(GetSchema() & "." & GetType(ObjectType).Name, "MS_Description")
                            If ResStr = "" Then ResStr = obj.Name
                            If IsValid(obj) Then
                                _ColumnDescription.Add(obj.Name, ResStr)
                            End If
                        End If
                    Else
                        If (TypeOf obj.GetCustomAttributes(True)(0) Is AssociationAttribute) Then
                            ' The association's ThisKey is used as a class name inside the
                            ' DataAccessLayer namespace. For example, ThisKey "BI_City" becomes
                            ' "DataAccessLayer.BI_City", which is created from the assembly that
                            ' holds BaseDataAccessLayer.
                            Dim ClassCommon As String = String.Format(TableAddress, _
                                                                      CType(obj.GetCustomAttributes(True)(0), AssociationAttribute).ThisKey)
                            Assem = Assembly.GetAssembly(GetType(BaseDataAccessLayer))
                            If Not Assem Is Nothing Then
                                instance = Assem.CreateInstance(ClassCommon)
                                If Not IsNothing(instance) Then
                                    ' The related class must expose Description, or failing that
                                    ' FullName. That property name becomes the suffix of the map
                                    ' key. If it has neither, the association is skipped.
                                    Dim prop As System.Reflection.PropertyInfo = instance.GetType().GetProperty("Description")
                                    If prop Is Nothing Then
                                        prop = instance.GetType().GetProperty("FullName")
                                    End If
                                    If Not prop Is Nothing Then
                                        ' Only the foreign-key side of an association is
                                        ' described. The related table's Description column
                                        ' supplies the MS_Description, falling back to the
                                        ' property name.
                                        If CType(obj.GetCustomAttributes(True)(0), AssociationAttribute).IsForeignKey Then
                                            ResStr = CType(obj.GetCustomAttributes(True)(0), AssociationAttribute). _
                                            GetProperty("dbo." & ClassCommon.Split(".")(1), "Description", "MS_Description")
                                            If ResStr = "" Then ResStr = obj.Name
                                            If IsValid(obj) Then
                                                _ColumnDescription.Add(obj.Name & "." & prop.Name, _
                                                                       ResStr)
                                            End If

                                            ' An association property whose name ends in a digit
                                            ' replaces the column entry named without that digit.
                                            ' For example, adding "BI_City1.Description" removes
                                            ' the earlier "BI_City" key, so the column appears
                                            ' only once.
                                            If IsNumeric(obj.Name.Substring(obj.Name.Length - 1)) Then
                                                _ColumnDescription.Remove(obj.Name.Substring(0, obj.Name.Length - 1))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If


                End If
            Next
        Catch ex As Exception
            ' Resetting to Nothing makes the ColumnDescription getter retry on the next read. A
            ' duplicate key from Add also ends up here. The bare Throw keeps the original stack.
            _ColumnDescription = Nothing
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to GeneralObject for the entity's non-foreign-key column names. FindBasic and
    ''' FindOne pass False for PComputedFieldIncluded.
    ''' </summary>
    Protected Function GetNotForignKey(Optional ByVal PComputedFieldIncluded As Boolean = True) As List(Of String)
        Try
            Dim gen As New GeneralObject
            Return gen.GetNotForignKey(Of ObjectType)(PComputedFieldIncluded)
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Private Function IsValid(ByVal Pro As PropertyInfo) As Boolean
        Dim gen As New GeneralObject
        Return gen.IsValid(Pro)
    End Function

    ''' <summary>
    ''' Finds the Table property on DB from this layer's runtime class name. The part before "Layer"
    ''' is taken, so "CityLayer" gives "City", then "Citys", "Cityes", "Cities" and plain "City" are
    ''' tried in turn. For an undeclared subclass the runtime name is "ObjectLayer`1", which gives
    ''' "Object". If no name matches, source stays Nothing and GetValue throws.
    ''' </summary>
    Public Function GetQueryableObject() As System.Linq.IQueryable(Of ObjectType)
        Try
            Dim rc As New Common
            If tmpObject Is Nothing And _ObjectTypeName <> "" Then
                tmpObject = rc.CreateInsnatnceObjectFromSprcified(_ObjectTypeName)
            End If

            Dim tp As String = Me.GetType.Name.Substring(0, Me.GetType.Name.IndexOf("Layer"))
            Dim tbsource As String = tp & "s"
            Dim source As System.Reflection.PropertyInfo = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(DB.GetType().GetProperties(), Function(x) x.Name = tbsource))
            If source Is Nothing Then
                tbsource = tp & "es"
                source = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(DB.GetType().GetProperties(), Function(x) x.Name = tbsource))
                If source Is Nothing Then
                    tbsource = tp.Substring(0, tp.Length - 1) & "ies"
                    source = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(DB.GetType().GetProperties(), Function(x) x.Name = tbsource))
                End If
                If source Is Nothing Then
                    tbsource = tp
                    source = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(DB.GetType().GetProperties(), Function(x) x.Name = tbsource))
                End If
            End If

            Return source.GetValue(DB, Nothing)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Builds a Dynamic LINQ projection from the current _ColumnDescription keys, aliasing each by
    ''' the text before its first dot. For example, "BI_City1.Description" becomes
    ''' "BI_City1.Description as BI_City1". The map must already be filled, which FindBaseInfoList
    ''' does first.
    ''' </summary>
    Private Function FindBaseInfoCustomeList() As Object
        Try
            Dim Lis As IQueryable(Of ObjectType) = GetQueryableObject()

            Dim ResStr As String = ""
            For Each item As String In _ColumnDescription.Keys
                ResStr = ResStr & item & " as " & item.Split(".")(0) & ","
            Next
            Return Lis.Select("New ( " & ResStr.TrimEnd(",") & ")")
        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Looks up the table's schema in sys.tables, defaulting to the entity's type name. "dbo" is
    ''' returned only when the lookup throws.
    ''' </summary>
    Private Function GetSchema(Optional ByVal pName As String = "") As String
        Try
            If String.IsNullOrWhiteSpace(pName) Then
                pName = GetType(ObjectType).Name
            End If
            Dim resSchema As String = GeneralRule.ExecuteScaller("Select schema_name (schema_id) from sys.tables where name='" _
                                                                        & pName & "'")
            Return resSchema
        Catch ex As Exception
            Return "dbo"
        End Try
    End Function

    ''' <summary>
    ''' Reloads the persisted row that has the working instance's ID, giving Save an attached entity
    ''' to update. An empty ID returns the default value Nothing.
    ''' </summary>
    Private Function RefreshObject() As ObjectType Implements IRule(Of ObjectType).RefreshObject
        Dim A As ObjectType
        Try
            Dim id As String = FindIDValue(tmpObject)
            If id <> "" Then
                Return (DB.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema() & "." & GetType(ObjectType).Name & " Where ID=" & id, id).FirstOrDefault())

            End If
            Return A
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes an ESILog delete entry for pobj: its type name, the current user's full name and a
    ''' SysComment of "Name:'value'" pairs. Every error is swallowed, so logging can never stop the
    ''' delete that called it.
    ''' </summary>
    Public Sub SaveDelete(ByVal pobj As Object, ByVal pFrs As String, ByVal pUserFullName As String)
        Dim Log As ESILog
        Dim rc As Common
        Dim Found As Boolean
        Dim obj As Object
        Dim ResStr As String
        Dim val As Object
        Try
            Log = New ESILog
            rc = New Common
            With Log
                .MW_ESILogType = DataAccessLayer.MW_ESILogTypeValue.Delete
                .LogDateTime = rc.PersianDate(Now.Date) & " " & rc.GetTime()
                .EngTableName = pobj.GetType().Name
                .FrsTableName = pFrs
                .UserInfo = (From x In Db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault()
                obj = pobj
                ResStr = ""
                Found = False
                For Each prop As PropertyInfo In obj.GetType().GetProperties()
                    Try
                        ' Collections and related-entity references are skipped, so only scalar
                        ' columns reach the comment.
                        If prop.PropertyType.FullName.Contains("System.Data.Linq.EntitySet") Or prop.PropertyType.FullName.ToString().StartsWith("DataAccessLayer") Then
                            Continue For
                        End If
                        Found = False
                        If prop.Name.ToString().ToUpper() <> "" Then
                            val = obj.GetType().GetProperty(prop.Name).GetValue(obj, Nothing)
                            ' BI_ and MW_ columns hold IDs of lookup tables that share the
                            ' property's name. The ID is swapped for that row's Description, so
                            ' the log shows readable text; for example BI_City = 5 logs row 5's
                            ' Description.
                            If prop.Name.StartsWith("BI_") Or prop.Name.StartsWith("MW_") Then
                                Try
                                    val = GeneralRule.ExecuteScaller("select Description from " & GetSchema(prop.Name) & "." & prop.Name & " where ID=" & val)
                                    Found = True
                                Catch ex As Exception
                                End Try
                            End If
                            ' A sibling property named with a trailing "1" marks a column backed
                            ' by an association. If the prefix step found nothing, Description is
                            ' tried first and then FullName, each failure being ignored.
                            If Not obj.GetType().GetProperty(prop.Name & "1") Is Nothing Then
                                Try
                                    If Not Found Then
                                        val = GeneralRule.ExecuteScaller("select Description from " & GetSchema(prop.Name) & "." & prop.Name & " where ID=" & val)
                                        Found = True
                                    End If
                                Catch ex As Exception
                                End Try
                                Try
                                    If Not Found Then
                                        val = GeneralRule.ExecuteScaller("select FullName from " & GetSchema(prop.Name) & "." & prop.Name & " where ID=" & val)
                                        Found = True
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                            ' Nothing values are left out, and the final Trim drops the trailing
                            ' comma.
                            If Not IsNothing(val) Then
                                ResStr = ResStr & (prop.Name & ":'" & val & "',")
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Next
                .SysComment = ResStr.Trim(",")
            End With
            Db.ESILogs.InsertOnSubmit(Log)
            Db.SubmitChanges()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the row before deleting it so SaveDelete can still log the old values once the row is
    ''' gone. ExecuteCommand's affected-row count is written back into id. A logging failure does
    ''' not undo or block the delete.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim id As String = FindIDValue(tmpObject)

            Dim obj As Object = ReturnOne(id)
            id = DB.ExecuteCommand("Delete from " & GetSchema(tmpObject.GetType().Name) & "." & tmpObject.GetType().Name & _
                                   " Where ID=" & id, id)
            Try
                SaveDelete(obj, "", (From x In db.UserAgents Where x.ID = UserTableID Select x.FullName).FirstOrDefault())

            Catch ex As Exception

            End Try
        Catch ex As Exception
            Throw ex
        End Try


    End Sub
    ''' <summary>
    ''' Creates the data context if none exists. A Delete action ends after Delete(). For an Update,
    ''' the stored row is reloaded and the working instance's values are copied onto it, and the
    ''' save stops quietly if the row no longer exists. Other actions submit the working instance as
    ''' it is. When the working instance is Nothing, nothing is submitted.
    ''' </summary>
    Public Overridable Sub Save(ByVal Action As DataAccessLayer.ObjectControl) Implements IRule(Of ObjectType).Save
        Dim ob As New GeneralObject
        Dim rc As Common
        Dim tmp As ObjectType
        Try
            rc = New Common
            If DB Is Nothing Then
                Db = rc.CreateInsnatnceObject(Common.DataContextName)
            End If
            If Action = DataAccessLayer.ObjectControl.Delete Then
                Delete()
                Exit Sub
            End If

            tmp = tmpObject
            If Not tmpObject Is Nothing Then
                If Action = DataAccessLayer.ObjectControl.Update Then
                    tmp = RefreshObject()
                    If tmp Is Nothing Then
                        Exit Sub
                    End If
                    ob.CopyObjectForUpdate(tmpObject, tmp)

                End If
                MyBase.Sumbit(tmp, Action)
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Passes the action and object to the base SyncHistoryEntity unchanged. Being ByRef, the base
    ''' method may replace the caller's object.
    ''' </summary>
    Public Overridable Sub SaveHistoryObject(ByVal Action As DataAccessLayer.ObjectControl, ByRef ObjDataObject As Object) Implements IRule(Of ObjectType).SaveHistoryObject
        Try
            MyBase.SyncHistoryEntity(Action, ObjDataObject)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Dumps the whole table to "&lt;TypeName&gt;.XML" under GeneralObject.XmlPath. TableName is
    ''' set again after GetData because GetData returns a new table; the first assignment only feeds
    ''' GetSchema.
    ''' </summary>
    Public Sub SerializingData()
        Try
            Dim A As New DataTable
            A.TableName = GetType(ObjectType).Name
            A = GeneralRule.GetData("Select * from " & GetSchema(A.TableName) & "." & A.TableName)
            A.TableName = GetType(ObjectType).Name
            A.WriteXml(GeneralObject.XmlPath & "\" & A.TableName & ".XML")
            A.Dispose()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Commas are stripped first, so a formatted code such as "1,234" is matched as "1234" through
    ''' the {0} parameter. Returns Nothing when the entity has no EntityCode property.
    ''' </summary>
    Public Function FindAllByEntityCode(ByVal PEntityCode As String) As List(Of ObjectType)
        Try
            Dim rc As New Common
            If DB Is Nothing Then
                DB = rc.CreateInsnatnceObjectFromSprcified(Common.DataContextName)
            End If
            If tmpObject Is Nothing Then
                tmpObject = rc.CreateInsnatnceObjectFromSprcified(GetType(ObjectType).Name)
            End If
            PEntityCode = PEntityCode.Replace(",", "")
            If Not tmpObject.GetType().GetProperty("EntityCode") Is Nothing Then
                Return DB.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema(tmpObject.GetType().Name) & "." & tmpObject.GetType().Name & _
                                       " Where EntityCode={0}", PEntityCode).ToList()
            End If
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Rows whose PMember column contains PDescription (the combo's search by typed text).
    ''' </summary>
    Public Function FindAllByDescription(ByVal PDescription As String, ByVal PMember As String) As List(Of ObjectType)
        ' The search text is wrapped in % for a substring match and sent as the {0} parameter.
        ' PMember is placed in the SQL as a column name.
        Try
            Dim rc As New Common
            If DB Is Nothing Then
                DB = rc.CreateInsnatnceObjectFromSprcified(Common.DataContextName)
            End If
            Return DB.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema() & "." & GetType(ObjectType).Name & _
                                   " Where " & PMember & " Like {0}", "%" & PDescription & "%").ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' PWhere is appended as the whole WHERE clause. A condition that mentions EntityCode runs only
    ''' if the working instance has that property, and otherwise the method returns Nothing. That
    ''' check needs tmpObject to be non-null.
    ''' </summary>
    Public Function FindAllByCondition(ByVal PWhere As String) As List(Of ObjectType)
        Try
            Dim rc As New Common
            If DB Is Nothing Then
                DB = rc.CreateInsnatnceObjectFromSprcified(Common.DataContextName)
            End If

            If PWhere.Contains("EntityCode") Then
                If Not tmpObject.GetType().GetProperty("EntityCode") Is Nothing Then
                    Return DB.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema() & "." & GetType(ObjectType).Name & _
                                       " Where " & PWhere, PWhere).ToList()
                End If
            Else
                Return DB.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema() & "." & GetType(ObjectType).Name & _
                                       " Where " & PWhere, PWhere).ToList()
            End If

            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Finds the Table property from the working instance's type name, using the plural forms "s",
    ''' "es" and "ies" but not the bare name. It then queues every row of that table for deletion
    ''' and submits, which empties the table.
    ''' </summary>
    Public Sub ClearAll() Implements IRule(Of ObjectType).ClearAll
        Try
            Dim rc As New Common

            If tmpObject Is Nothing And _ObjectTypeName <> "" Then
                tmpObject = rc.CreateInsnatnceObjectFromSprcified(_ObjectTypeName)
            End If
            Dim tbsource As String = tmpObject.GetType().Name + "s"
            Dim source As System.Reflection.PropertyInfo = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(db.GetType().GetProperties(), Function(x) x.Name = tbsource))
            If source Is Nothing Then
                tbsource = tmpObject.GetType().Name + "es"
                source = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(db.GetType().GetProperties(), Function(x) x.Name = tbsource))
                If source Is Nothing Then
                    tbsource = tmpObject.GetType().Name.Substring(0, tmpObject.GetType().Name.Length - 1) + "ies"
                    source = System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Where(db.GetType().GetProperties(), Function(x) x.Name = tbsource))
                End If
            End If

            CallByName(source.GetValue(db, Nothing), "DeleteAllOnSubmit", CallType.Method, source.GetValue(db, Nothing))
            CallByName(db, "SubmitChanges", CallType.Method)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function FindAll() As System.Linq.IQueryable(Of ObjectType) Implements IRule(Of ObjectType).FindAll
        Try
            Return (GetQueryableObject())

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Projects only the non-foreign-key, non-computed columns, each aliased to itself, for example
    ''' "New ( ID as ID,Description as Description)".
    ''' </summary>
    Public Overridable Function FindBasic() As Object
        Try
            Dim Lis As New List(Of String)
            Dim ob As New GeneralObject()
            Lis = GetNotForignKey(False)

            Dim query As IQueryable(Of ObjectType) = GetQueryableObject()

            Dim ResStr As String = ""
            For Each item As String In Lis
                ResStr = ResStr & item & " as " & item & ","
            Next
            Return query.Select("New ( " & ResStr.TrimEnd(",") & ")")

        Catch ex As Exception
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' Builds the same projection as FindBasic and uses the query's text as SQL with " Where
    ''' ID={0}" appended. The row is copied into a fresh instance from _ObjectTypeName, and ID is
    ''' then set explicitly on that copy.
    ''' </summary>
    Public Overridable Function FindOne(ByVal PID As Object) As Object
        Try
            Dim Lis As New List(Of String)
            Dim ob As New GeneralObject()
            Lis = GetNotForignKey(False)

            Dim query As IQueryable(Of ObjectType) = GetQueryableObject()

            Dim ResStr As String = ""
            For Each item As String In Lis
                ResStr = ResStr & item & " as " & item & ","
            Next
            Dim rc As New Common

            Dim selectText As String = query.Select("New ( " & ResStr.TrimEnd(",") & ")").ToString
            Dim obj As ObjectType = DB.ExecuteQuery(Of ObjectType) _
            (selectText & " Where ID={0}", PID).FirstOrDefault()
            Dim nob As ObjectType = rc.CreateInsnatnceObjectFromSprcified(_ObjectTypeName)
            rc.CopyObjectForUpdate(obj, nob)

            ob.SetValueInObject(nob, "ID", PID)
            Return nob

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Runs caller-supplied SQL with exactly one parameter value, mapping the rows to T.
    ''' </summary>
    Public Overridable Function GetList(Of T)(ByVal Sql As String, ByVal Param As String) As List(Of T) Implements IRule(Of ObjectType).GetList
        Try
            Return DB.ExecuteQuery(Of T)(Sql, Param).ToList()
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' The caller supplies the projection list and a trailing comma is allowed. For example,
    ''' "ID,Description," becomes "New ( ID,Description)".
    ''' </summary>
    Public Overridable Function FindBasic(ByVal PSelect As String) As Object
        Try
            Dim Lis As IQueryable(Of ObjectType) = GetQueryableObject()
            Dim ResStr As String = ""

            Return Lis.Select("New ( " & PSelect.TrimEnd(",") & ")")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overridable Function FindBaseInfo() As Object Implements IRule(Of ObjectType).FindBaseInfo
        Try
            Return FindAll()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the description map on every call, so the projection always reflects current
    ''' metadata.
    ''' </summary>
    Public Overridable Function FindBaseInfoList() As Object Implements IRule(Of ObjectType).FindBaseInfoList
        Try
            FillColumnDescription()
            Return FindBaseInfoCustomeList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Replaces the working instance with the row that has this ID. It becomes Nothing when no row
    ''' matches, so a later Save does nothing.
    ''' </summary>
    Public Sub GetOne(ByVal Id As Decimal) Implements IRule(Of ObjectType).GetOne
        Dim rc As Common
        Try
            rc = New Common
            If tmpObject Is Nothing And _ObjectTypeName <> "" Then
                tmpObject = rc.CreateInsnatnceObjectFromSprcified(_ObjectTypeName)
            End If
            tmpObject = Db.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema() & "." & GetType(ObjectType).Name & " Where ID=" & Id.ToString, Id).FirstOrDefault()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as GetOne, but returns the row without touching the working instance.
    ''' </summary>
    Public Function ReturnOne(ByVal Id As Decimal) As ObjectType Implements IRule(Of ObjectType).ReturnOne
        Try
            Return (DB.ExecuteQuery(Of ObjectType)("Select * from " & GetSchema() & "." & GetType(ObjectType).Name & " Where ID=" & Id.ToString, Id).FirstOrDefault())
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function HasChanged(ByVal pCaseObject As ObjectType, _
                               ByVal pBaseObject As ObjectType) As Boolean
        Try
            If pCaseObject Is Nothing Then Return False

            If pBaseObject Is Nothing Then Return False
            Dim val As Object
            ' Property values are compared by their ToString text, so 10 and "10" count as equal.
            ' Only properties that are set on pCaseObject are checked, so clearing a value to
            ' Nothing is not reported as a change. Either argument being Nothing returns False.
            For Each Obje As System.Reflection.PropertyInfo In pCaseObject.GetType.GetProperties
                '===================================================================
                'این کد  برای یافتن دستکاری شده ترین های هوشمند ایجاد شده است
                '===================================================================
                If Obje.Name.ToLower.StartsWith("mw_") Then
                    Continue For
                End If
                Dim cval As Object = Obje.GetValue(pCaseObject, Nothing)

                val = pBaseObject.GetType().GetProperty(Obje.Name).GetValue(pBaseObject, Nothing)
                If Not cval Is Nothing Then
                    If val Is Nothing Then Return True
                    If val.ToString <> cval.ToString Then Return True
                End If

            Next
            Return False
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Submits every change pending on the current data context, not only changes made by this
    ''' layer.
    ''' </summary>
    Public Overridable Sub SumbitChange()
        DB.SubmitChanges()
    End Sub

    Public Function GetNextEntityCode() As Decimal?
        Dim DecCounter As Decimal?
        Try
            ' Next code is the current maximum plus one, with an empty table giving 1; for
            ' example, a maximum of 41 gives 42. The working instance must be set, because the
            ' table name comes from its runtime type.
            DecCounter = Db.ExecuteQuery(Of Integer)("Select isNull(Max(EntityCode),0)+1 as EntityCode from " & GetSchema(tmpObject.GetType().Name) & "." & tmpObject.GetType().Name).FirstOrDefault()
            If Not IsNothing(DecCounter) Then
                Return DecCounter
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class
