Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads SQL Server extended property values for a table or a column through the context's
''' GetExtendedProperty call. Table names arrive as "schema.table" strings and are split on the dot
''' into schema and table. The first overload works out the table and column from LINQ to SQL
''' mapping metadata for a member-access lambda. The other overloads take the names directly or from
''' a DataAttribute's Storage field. When no property is found, the column lookups return an empty
''' string and the table lookup returns the table name it was given.
''' </summary>
Public Module ExtensionClass

    Public Function GetProperty(Of TContext As DataModelDataContext, TValue) _
    (ByVal ctx As TContext, ByVal selector As System.Linq.Expressions.Expression(Of System.Func(Of TContext, TValue)), ByVal propertyName As String) As String

        ' The selector must be a plain member access such as Function(c) x.Column; any other body,
        ' such as a method call or a conversion, throws here.
        Dim expression As System.Linq.Expressions.MemberExpression = TryCast(selector.Body, System.Linq.Expressions.MemberExpression)
        If expression Is Nothing Then
            Throw New InvalidOperationException()
        End If
        Dim member As Object = expression.Member
        Dim containingType As Object = expression.Expression.Type
        ' The mapping turns the entity type into its mapped table name, for example
        ' "dbo.Customer", which Split(".") turns into "dbo" and "Customer". A name with no dot
        ' makes index (1) throw.
        Dim metaType As Object = ctx.Mapping.GetMetaType(containingType)
        Dim tableName As String = metaType.Table.TableName

        ' MappedName is the database column name, which can differ from the CLR member name.
        Dim memberName As String = metaType.GetDataMember(member).MappedName
        Dim extendedProperty As GetExtendedPropertyResult = ctx.GetExtendedProperty(tableName.Split(".")(0), tableName.Split(".")(1), memberName).FirstOrDefault
        If extendedProperty Is Nothing Then Return ""
        Return extendedProperty.Value

    End Function

    Public Function GetProperty(Of TContext As DataModelDataContext) _
(ByVal ctx As TContext, ByVal TableName As String) As String

        ' Passing Nothing as the column asks for the property on the table itself. When there is
        ' none, the caller still gets a displayable string, the input name.
        Dim extendedProperty As GetExtendedPropertyResult = ctx.GetExtendedProperty(TableName.Split(".")(0), TableName.Split(".")(1), Nothing).FirstOrDefault
        If extendedProperty Is Nothing Then
            Return TableName
        Else
            Return extendedProperty.Value
        End If


    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetProperty(ByVal ctx As System.Data.Linq.Mapping.DataAttribute,
    ByVal PTableName As String, ByVal propertyName As String) As String

        ' Storage holds the backing field name, for example "_Title"; trimming the leading
        ' underscores gives "Title", which is used as the column name.
        Dim FieldName As String = ctx.Storage.TrimStart("_")
        ' Each call creates its own context. FirstOrDefault fetches the row before Dispose, so the
        ' result stays usable after the context is gone.
        Dim cn As New DataModelDataContext
        Dim extendedProperty As GetExtendedPropertyResult = cn.GetExtendedProperty(PTableName.Split(".")(0), PTableName.Split(".")(1), FieldName).FirstOrDefault
        cn.Dispose()
        If extendedProperty Is Nothing Then Return ""
        Return extendedProperty.Value


    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetProperty(ByVal ctx As System.Data.Linq.Mapping.DataAttribute, ByVal PTableName As String,
                                ByVal PColumnName As String, ByVal propertyName As String) As String

        ' Same lookup as above, but the column name is given directly instead of being taken from
        ' Storage.
        Dim cn As New DataModelDataContext
        Dim extendedProperty As GetExtendedPropertyResult = cn.GetExtendedProperty(PTableName.Split(".")(0), PTableName.Split(".")(1), PColumnName).FirstOrDefault
        cn.Dispose()
        If extendedProperty Is Nothing Then Return ""
        Return extendedProperty.Value


    End Function

    Public Function GetFieldName(ByVal ctx As System.Data.Linq.Mapping.DataAttribute) As String
        Try
            Return ctx.Storage.TrimStart("_")
        Catch ex As Exception
            Throw
        End Try
    End Function


End Module
