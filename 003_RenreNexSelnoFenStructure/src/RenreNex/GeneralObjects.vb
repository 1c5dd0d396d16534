Imports RenreNex.SelnoFenStructure
Imports System.Reflection
Imports System.Data.SqlClient
Namespace Global.RenreNex
''' <summary>
''' Builds SQL SELECT text from column-description classes found by name in the executing assembly.
''' Each one is paired with a "&lt;Name&gt;Entity" class whose TbName property holds "schema.table".
''' </summary>
Public Class GeneralObjects

''' <summary>
''' Shared between calls: GetListOfColumns clears and fills it, and GetSelectCommand then reads it
''' to emit joins. This works only when both run on the same instance in that order. Key is the join
''' alias (the foreign-key column name), value is the table to join.
''' </summary>
Dim ListOfForeignKey As Dictionary(Of String, String)
    ''' <summary>
    ''' Resolves a short type name inside the RenreNex.SelnoFenStructure namespace;
    ''' Assembly.CreateInstance returns Nothing when no such type exists.
    ''' </summary>
    Public Function CreateInsnatnceObjectFromSprcified(ByVal PobjectName As String) As Object
        Try
            Dim objAssembly As [Assembly] = System.Reflection.Assembly.GetExecutingAssembly()
            Return objAssembly.CreateInstance("RenreNex.SelnoFenStructure." & PobjectName)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the part after the first dot of the entity's TbName, e.g. "dbo.T" gives "T". A
    ''' TbName without a dot makes the index fail, and a missing entity type fails at the GetType
    ''' call.
    ''' </summary>
    Public Function GetTableName(ByVal PobjectName As String) As String
        Try
            Dim objAssembly As [Assembly] = System.Reflection.Assembly.GetExecutingAssembly()
            Dim mEntity As Object
            mEntity = objAssembly.CreateInstance("RenreNex.SelnoFenStructure." & PobjectName & "Entity")
            Dim qualifiedTableName As String = mEntity.GetType().GetProperty("TbName").GetValue(mEntity, Nothing).ToString()
            Return qualifiedTableName.Split(".")(1)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Picks what to display for a foreign table. The ProjectNID entity gets a fixed SQL
    ''' expression. Otherwise the first of Description or FullName that the entity declares is used.
    ''' Failing that, it asks information_schema, unless AllDifineDataInfoComleted is True. An empty
    ''' result makes GetListOfColumns add no display column.
    ''' </summary>
    Public Function GetColumnNameDescription(ByVal objectName As String, _
                                             ByVal PAssemblyLayer As [Assembly]) As String
        Try
            If PAssemblyLayer Is Nothing Then
                PAssemblyLayer = System.Reflection.Assembly.GetExecutingAssembly()
            End If
            ' Drops a schema prefix, e.g. "hr.Person" becomes "Person"; only the second segment is
            ' kept.
            If objectName.Contains(".") Then
                objectName = objectName.Split(".")(1)
            End If
            Dim mEntity As Object = PAssemblyLayer.CreateInstance("RenreNex.SelnoFenStructure." & objectName & "Entity")
            If Not mEntity Is Nothing Then
                If objectName = "ProjectNID" Then
                    ' Shows NID, or PreNID when NID is null, and appends " / PreNID" only when
                    ' PreNID is set and differs from the shown value.
                    Return " ISNULL(ProjectNID.NID,ProjectNID.PreNID) + " & _
                        " case when ISNULL(ProjectNID.PreNID,'0')='0' Or ISNULL(ProjectNID.NID,ProjectNID.PreNID)=ProjectNID.PreNID then '' else N' / ' + ISNULL(ProjectNID.PreNID,'') End "
                End If
            End If

            Dim quotedColumnNames As String = String.Empty
            Dim PropertyListDescription As String()
            PropertyListDescription = New String() {"Description", "FullName"}
            If Not mEntity Is Nothing Then
                For Each description As String In PropertyListDescription
                    If Not (mEntity.GetType().GetProperty(description) Is Nothing) Then
                        Return description
                    End If

                Next
            End If
            ' When this flag is True the entity reflection above is the only source, and a table
            ' without either property gets no display column.
            If AllDifineDataInfoComleted = True Then Return ""
            quotedColumnNames = "" : Dim result As Object
            For Each ColName As String In PropertyListDescription
                quotedColumnNames = quotedColumnNames & "'" & ColName & "',"
            Next
            quotedColumnNames = quotedColumnNames.TrimEnd(",")
            ' The candidate names become an IN list such as 'Description','FullName', and single
            ' quotes in the table name are doubled before it is embedded.
            result = ExecuteScaller("select column_name from information_schema.columns " & _
                                    " where table_name = '" & Replace(objectName, "'", "''") & "'" & _
                                    " and column_name in (" & quotedColumnNames & ")")
            Return CStr(result)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the bare name when sys.tables reports schema dbo or nothing, otherwise
    ''' "schema.name", e.g. "Person" in schema hr becomes "hr.Person".
    ''' </summary>
    Private Function GetSchema(ByVal pName As String) As String
        Try
            Dim schema As String = ExecuteScaller("Select schema_name (schema_id) from sys.tables where name='" & Replace(pName, "'", "''") & "'")
            If String.IsNullOrEmpty(schema) OrElse schema = "dbo" Then
                Return pName
            Else
                Return schema & "." & pName
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Accepts either a description object or its type name as a string; text after a ";" in the
    ''' name is ignored. It returns one DataTablesColumn per property that passes FilterColumn. For
    ''' each foreign key it also adds a display column from the joined table and records the join in
    ''' ListOfForeignKey.
    ''' </summary>
    Public Function GetListOfColumns(ByVal Pobject As Object, Optional ByVal ReportMode As Boolean = False) As List(Of DataTablesColumn)
        Try
            Dim objectName As String
            Dim objAssembly As [Assembly] = System.Reflection.Assembly.GetExecutingAssembly()
            If Pobject.GetType().Name.ToLower() = "string" Then
                objectName = Pobject.ToString()
                If objectName.Contains(";") Then
                    objectName = objectName.Split(";")(0)
                End If
                Pobject = objAssembly.CreateInstance("RenreNex.SelnoFenStructure." & objectName)
                If Pobject Is Nothing Then
                    Throw New Exception("RenreNex.SelnoFenStructure." & objectName & " تعریف نشده است ")
                End If
            End If
            Dim mEntity As Object
            mEntity = objAssembly.CreateInstance("RenreNex.SelnoFenStructure." & Pobject.GetType().Name & "Entity")
            Dim qualifiedTableName As String = mEntity.GetType().GetProperty("TbName").GetValue(mEntity, Nothing).ToString()
            ' The bare table name (schema removed) prefixes the object's own columns.
            Dim mTableName As String = qualifiedTableName.Split(".")(1)
            Dim ListColentity As New List(Of DataTablesColumn)
            Dim PropertyName As String
            ' Recreated on every call so joins from a previous object never leak into the next
            ' GetSelectCommand.
            ListOfForeignKey = New Dictionary(Of String, String)
            Dim ColumnValue As Object
            Dim ForeignTable As String
            Dim foreignTableName As String
            For Each P As PropertyInfo In Pobject.GetType().GetProperties()
                ' FilterColumn receives the property name with any "Column" text removed; names
                ' without it pass unchanged.
                If CType(Pobject, BaseDataInfo).FilterColumn(P.Name.Replace("Column", ""), ReportMode) Then
                    Dim ColumnEntity As New DataTablesColumn
                    ColumnValue = P.GetValue(Pobject, Nothing)
                    Dim AddressStr As String = mTableName & "."
                    Dim ColumnNameAlias As String = CType(ColumnValue, ClsColumn).ColEngName
                    ' A dotted ColEngName is treated as already qualified: no table prefix, and
                    ' the alias is the last segment, e.g. "X.Name" gives "X.Name as Name".
                    If (CType(ColumnValue, ClsColumn).ColEngName.Contains(".")) Then
                        AddressStr = ""
                        ColumnNameAlias = CType(ColumnValue, ClsColumn).ColEngName.Split(".")(CType(ColumnValue, ClsColumn).ColEngName.Split(".").Length - 1)
                    End If
                    ' Checked after the dot case, so a formula column always uses AlisName as its
                    ' alias, and its ColEngName is emitted as a raw expression.
                    If CType(ColumnValue, ClsColumn).Is_Formula Then
                        AddressStr = ""
                        ColumnNameAlias = CType(ColumnValue, ClsColumn).AlisName
                    End If
                    With ColumnEntity
                        .AddressExp = AddressStr & CType(ColumnValue, ClsColumn).ColEngName
                        ' With TbName "dbo.T" and column FromDate this gives AddressExp
                        ' "T.FromDate" and SelectExp "T.FromDate as FromDate".
                        .SelectExp = AddressStr & CType(ColumnValue, ClsColumn).ColEngName & " as " & ColumnNameAlias
                        .bVisible = CType(ColumnValue, ClsColumn).Visible
                        .sName = CType(ColumnValue, ClsColumn).ColEngName
                        .sTitle = CType(ColumnValue, ClsColumn).ColFrsName
                        .sType = CType(ColumnValue, ClsColumn).DefineType
                        .ShowInGrid = CType(ColumnValue, ClsColumn).ShowInGrid
                        .ShowInReport = CType(ColumnValue, ClsColumn).ReportVisible
                        .IsForignKey = CType(ColumnValue, ClsColumn).IsForignKey
                        .ShowInAjaxLoad = CType(ColumnValue, ClsColumn).ShowInAjaxLoad
                        .HtmlData = ""
                    End With
                    ListColentity.Add(ColumnEntity)
                End If
                ' Runs for every property, whether or not FilterColumn kept it, so hidden foreign
                ' keys still get joins. It is skipped for types whose name starts with "V". Every
                ' public property of other types must hold a ClsColumn for these casts to succeed.
                If Not Pobject.GetType().Name.StartsWith("V") Then
                    PropertyName = CType(P.GetValue(Pobject, Nothing), ClsColumn).ColEngName
                    If CType(P.GetValue(Pobject, Nothing), ClsColumn).IsForignKey And Not CType(P.GetValue(Pobject, Nothing), ClsColumn).IsVirtualField Then
                        ' For a dotted foreign-key name, the first segment becomes both the join
                        ' alias and the name used to find the table.
                        If (PropertyName.Contains(".")) Then
                            PropertyName = PropertyName.Split(".")(0)
                        End If
                        ' A mapping from CustomizationField is tried first. If that is empty,
                        ' GetSchema asks the database and falls back to the name itself.
                        ForeignTable = CustomizationField.GetEntityInDataBase(PropertyName)
                        If ForeignTable = "" Then
                            ForeignTable = GetSchema(PropertyName)
                        End If
                        foreignTableName = ForeignTable
                        ' Dictionary.Add throws if two foreign-key columns reduce to the same
                        ' alias.
                        ListOfForeignKey.Add(PropertyName, ForeignTable)
                        ' ForeignTable is reused: from here on it holds the display column name,
                        ' or the ProjectNID expression.
                        ForeignTable = GetColumnNameDescription(ForeignTable, objAssembly)
                        If ForeignTable <> "" Then
                            ' The display column is added only for foreign keys whose own column
                            ' is Visible.
                            If CType(P.GetValue(Pobject, Nothing), ClsColumn).Visible Then
                                Dim ColumnEntity As New DataTablesColumn
                                Dim ColumnNameAlias As String = foreignTableName
                                With ColumnEntity
                                    If ColumnNameAlias.Contains(".") Then
                                        ColumnNameAlias = ColumnNameAlias.Split(".")(1)
                                    End If

                                    'Remove line which select and and then remove
                                    If Not ListColentity.Where(Function(x) x.SelectExp.Contains(" as " & ColumnNameAlias)).FirstOrDefault Is Nothing Then
                                        ListColentity.Remove(ListColentity.Where(Function(x) x.SelectExp.Contains(" as " & ColumnNameAlias)).FirstOrDefault)
                                    ElseIf ColumnNameAlias = "UserAgent" Then
                                        foreignTableName = "Creator"
                                        ColumnNameAlias = foreignTableName
                                        If Not ListColentity.Where(Function(x) x.SelectExp.Contains(" as " & ColumnNameAlias)).FirstOrDefault Is Nothing Then
                                            ListColentity.Remove(ListColentity.Where(Function(x) x.SelectExp.Contains(" as " & ColumnNameAlias)).FirstOrDefault)
                                        End If
                                    End If
                                    'End Remove

                                    If PropertyName <> "ProjectNID" Then
                                        .AddressExp = PropertyName & "." & ForeignTable
                                        .SelectExp = PropertyName & "." & ForeignTable & " as " & ColumnNameAlias
                                    Else
                                        .AddressExp = ForeignTable
                                        .SelectExp = ForeignTable & " as " & ColumnNameAlias
                                    End If
                                    .bVisible = True
                                    .sName = foreignTableName
                                    .sTitle = CType(P.GetValue(Pobject, Nothing), ClsColumn).ColFrsName
                                    .sType = "string"
                                    .ShowInGrid = CType(P.GetValue(Pobject, Nothing), ClsColumn).ShowInGrid
                                    .ShowInReport = CType(P.GetValue(Pobject, Nothing), ClsColumn).ReportVisible
                                    .IsForignKey = CType(P.GetValue(Pobject, Nothing), ClsColumn).IsForignKey
                                    .HtmlData = ""
                                End With
                                'Remove line which select and and then remove
                                If Not ListColentity.Where(Function(x) x.SelectExp.Contains(" as " & ColumnNameAlias)).FirstOrDefault Is Nothing Then
                                    ListColentity.Remove(ListColentity.Where(Function(x) x.SelectExp.Contains(" as " & ColumnNameAlias)).FirstOrDefault)
                                End If
                                'End Remove
                                ListColentity.Add(ColumnEntity)
                            End If
                        End If
                    End If
                End If
            Next
            Return ListColentity
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Produces "Select distinct &lt;columns&gt; from &lt;table and joins&gt; Where
    ''' &lt;condition&gt;" for the named type, or "" when that type does not exist.
    ''' </summary>
    Public Function GetSelectCommand(ByVal PobjectName As String,
                                     ByVal PwhereCondition As String,
                                     ByVal ExtraJoinsTable As Object, Optional ByVal TmpTableName As String = "", Optional ByVal ReportMode As Boolean = False) As String
        Try
            Dim objAssembly As [Assembly] = System.Reflection.Assembly.GetExecutingAssembly()
            Dim Pobject As Object
            Dim mEntity As Object
            Pobject = objAssembly.CreateInstance("RenreNex.SelnoFenStructure." & PobjectName)
            mEntity = objAssembly.CreateInstance("RenreNex.SelnoFenStructure." & PobjectName & "Entity")
            Dim mtemplate As String = "Select distinct {0} from {1} Where {2}"
            If Pobject Is Nothing Then Return ""
            Dim ListColentity As New List(Of DataTablesColumn)
            ' Must run before the join loop below, because this call is what fills
            ' ListOfForeignKey.
            ListColentity = GetListOfColumns(Pobject, ReportMode)
            Dim TblColumn As String = ""
            For Each col As DataTablesColumn In ListColentity
                TblColumn = TblColumn & col.SelectExp & ","
            Next
            TblColumn = TblColumn.TrimEnd(",")
            Dim mTableName As String = ""
            Dim qualifiedTableName As String = mEntity.GetType().GetProperty("TbName").GetValue(mEntity, Nothing).ToString()
            mTableName = qualifiedTableName.Split(".")(1)
            ' For a schema other than dbo the FROM clause keeps the full "schema.table" name; dbo
            ' tables use the bare name.
            If Not qualifiedTableName.Split(".")(0) = "dbo" Then
                mTableName = mEntity.GetType().GetProperty("TbName").GetValue(mEntity, Nothing).ToString()
            End If
            Dim JoinTables As String = mTableName
            ' Names starting with "V" get no joins and select every column as "<PobjectName>.*",
            ' replacing the built column list.
            If Not JoinTables.StartsWith("V") Then
                For Each kvp As KeyValuePair(Of String, String) In ListOfForeignKey
                    ' E.g. key and value MW_MemberDegree with table T give " Left Join
                    ' MW_MemberDegree as MW_MemberDegree On MW_MemberDegree.ID=T.MW_MemberDegree".
                    JoinTables = JoinTables & " Left Join " & kvp.Value & " as " & kvp.Key & " On " & kvp.Key & ".ID=" & mTableName & "." & kvp.Key
                Next
                ' Extra joins are appended verbatim, so the caller supplies the leading space and
                ' the join keywords.
                If Not String.IsNullOrWhiteSpace(ExtraJoinsTable) Then
                    JoinTables = JoinTables & ExtraJoinsTable
                End If
            Else
                TblColumn = PobjectName & ".*"
            End If
            ' A non-empty TmpTableName turns the statement into SELECT ... INTO that table.
            If TmpTableName <> "" Then
                TblColumn = TblColumn & " into " & TmpTableName & " "
            End If
            ' Only for this one name is the condition used as given. All others have every "where"
            ' and "Where" removed from the condition text, because the template already contains
            ' Where.
            If PobjectName = "VwGasRequestCoreAgent" Then
                mtemplate = String.Format(mtemplate, TblColumn, JoinTables, PwhereCondition)
            Else
                mtemplate = String.Format(mtemplate, TblColumn, JoinTables, PwhereCondition.Replace("where", "").Replace("Where", ""))
            End If
            Return mtemplate
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
End Namespace
