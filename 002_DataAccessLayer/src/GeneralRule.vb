Imports System.Reflection
Imports System.Data.SqlClient

''' <summary>
''' Provides shared data-layer helpers. One stamps audit fields on entity objects through
''' reflection, and another finds a LINQ to SQL table by pluralising an entity type name. The rest
''' run raw SQL text through ADO.NET. Each SQL helper opens its own SqlConnection inside a Using
''' block, so calls share no connection state. They use Common.ConnectionString unless an overload
''' takes a connection string. FindAFieldValue builds a SELECT and hands it to ExecuteScaller.
''' Errors are passed back to the caller after any local cleanup.
''' </summary>
Public Class GeneralRule

    ''' <summary>
    ''' On Insert, the creation date, time and creator are filled only while they are still Nothing,
    ''' so values the caller set are kept. On Update, the modification date and modifier are always
    ''' overwritten. Any other Action leaves the object untouched.
    ''' </summary>
    Sub SetCommonFieldValue(ByVal ObjDataObject As Object, ByVal Action As ObjectControl, ByVal PUserID As Integer)

        Try

            Dim CommonDAL As New Common
            Dim prop As PropertyInfo
            If Action = ObjectControl.Insert Then

                ' Two spellings are accepted, and the first matching public property wins. A
                ' non-nullable DateTime property returns a boxed value, never Nothing, so only
                ' Nullable or reference-typed properties are filled.
                prop = (ObjDataObject.GetType.GetProperties.Where(Function(x) x.Name = "CreateDate" Or x.Name = "CreatedDate").FirstOrDefault)
                If Not IsNothing(prop) Then
                    If prop.GetValue(ObjDataObject, Nothing) Is Nothing Then
                        prop.SetValue(ObjDataObject, CommonDAL.Today, Nothing)
                    End If
                End If

                prop = (ObjDataObject.GetType.GetProperties.Where(Function(x) x.Name = "Time" Or x.Name = "time").FirstOrDefault)
                If Not IsNothing(prop) Then
                    If prop.GetValue(ObjDataObject, Nothing) Is Nothing Then
                        prop.SetValue(ObjDataObject, CommonDAL.GetTime, Nothing)
                    End If
                End If

                Dim propCreator As PropertyInfo
                propCreator = (ObjDataObject.GetType.GetProperties.Where(Function(x) x.Name = "Creator").FirstOrDefault)
                If Not IsNothing(propCreator) Then
                    If propCreator.GetValue(ObjDataObject, Nothing) Is Nothing Then
                        propCreator.SetValue(ObjDataObject, PUserID, Nothing)
                    End If
                End If

            ElseIf Action = ObjectControl.Update Then

                ' Unlike the insert branch, this does not check for an existing value, so every
                ' update restamps the date.
                prop = (ObjDataObject.GetType.GetProperties.Where(Function(x) x.Name = "ModifiedDate" Or x.Name = "ModifierDate").FirstOrDefault)
                If Not IsNothing(prop) Then prop.SetValue(ObjDataObject, CommonDAL.Today, Nothing)

                Dim propModifier As PropertyInfo
                propModifier = (ObjDataObject.GetType.GetProperties.Where(Function(x) x.Name = "Modifier").FirstOrDefault)
                If Not IsNothing(propModifier) Then propModifier.SetValue(ObjDataObject, PUserID, Nothing)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Creates an entity instance for TableName through Common, then searches DataModelDataContext
    ''' for a property whose name is a plural form of the entity's type name, and returns that
    ''' property's value.
    ''' </summary>
    Public Function FindBaseInfo(ByVal TableName As String) As Object

        Try
            Dim ObjectName As String
            Dim BaseInfoObj As Object = Nothing
            Dim CommonDAL As New Common

            If BaseInfoObj Is Nothing And TableName <> "" Then
                BaseInfoObj = CommonDAL.CreateInsnatnceObjectFromSprcified(TableName)
            End If

            Dim MContext As New DataModelDataContext
            ObjectName = BaseInfoObj.GetType.Name
            ' Names already ending in "s" are tried as they stand; for example, "Customer" becomes
            ' "Customers".
            If Not ObjectName.EndsWith("s") Then ObjectName = ObjectName & "s"

            Dim tableProperty As PropertyInfo = MContext.GetType.GetProperties.Where(Function(x) x.Name = ObjectName).FirstOrDefault
            If tableProperty Is Nothing Then
                ' This form is built from the original type name, so "Address" is tried as
                ' "Addresses".
                ObjectName = BaseInfoObj.GetType.Name & "es"
                tableProperty = MContext.GetType.GetProperties.Where(Function(x) x.Name = ObjectName).FirstOrDefault
                If tableProperty Is Nothing Then
                    ' Drops the last letter before adding "ies", so "City" becomes "Cities".
                    ObjectName = BaseInfoObj.GetType.Name.Substring(0, BaseInfoObj.GetType.Name.Length - 1) & "ies"
                    tableProperty = MContext.GetType.GetProperties.Where(Function(x) x.Name = ObjectName).FirstOrDefault
                End If
            End If

            ' If none of the three names matched, tableProperty is Nothing and this line raises a
            ' NullReferenceException.
            Return tableProperty.GetValue(MContext, Nothing)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs Pstr as a query and loads every returned row into a new DataTable.
    ''' </summary>
    Public Shared Function GetData(ByVal Pstr As String) As DataTable
        Try
            ' Only the two shown casings of "Select * from BI_City" are rewritten to the three
            ' named columns; any other casing runs unchanged.
            If Pstr.Trim.StartsWith("Select * from BI_City") Or Pstr.Trim.StartsWith("select * from BI_City") Then
                Pstr = Pstr.Replace("Select * from BI_City", " select ID,Description,BI_Province from BI_City ")
                Pstr = Pstr.Replace("select * from BI_City", " select ID,Description,BI_Province from BI_City ")
            End If

            ' Every "@" becomes a single quote, so "Name = @abc@" runs as "Name = 'abc'". The text
            ' therefore cannot carry parameter markers or a literal @.
            If Pstr.Contains("@") Then

                Pstr = Pstr.Replace("@", "'")
            End If

            Dim tblRequest As New DataTable
            Using connection = New SqlConnection(Common.ConnectionString)

                Dim Search As New SqlCommand
                Search.Connection = connection
                Search.CommandText = Pstr
                connection.Open()
                tblRequest.Load(Search.ExecuteReader(), LoadOption.OverwriteChanges)
                connection.Close()
                Return tblRequest
            End Using

        Catch ex As Exception

            Try
                ' Writes the failing query and its message to a file on a best-effort basis. Any
                ' write error is swallowed so the original exception is still the one rethrown.
                System.IO.File.WriteAllText("c:\ExecuteStoreProcedure2.txt", Pstr & ex.Message)
            Catch
            End Try
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns ExecuteNonQuery's row count. SqlClient reports -1 for statements that are not
    ''' INSERT, UPDATE or DELETE.
    ''' </summary>
    Public Shared Function Exec(ByVal Pstr As String) As Integer
        Try

            Dim result As Integer = 0
            Using connection = New SqlConnection(Common.ConnectionString)
                Dim Search As New SqlCommand
                Search.Connection = connection
                Search.CommandText = Pstr
                connection.Open()
                result = Search.ExecuteNonQuery

                connection.Close()

            End Using
            Return result
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A method About Async execute The Script
    ''' </summary>
    Public Shared Function ExecAsync(ByVal Pstr As String) As Integer
        ' BeginExecuteReader is followed at once by EndExecuteReader, so the call blocks until the
        ' query finishes and then returns 1.
        Try


            Dim db As New DataModelDataContext
            Using connection As New SqlConnection
            ' Older SqlClient versions need "Asynchronous Processing=true" before Begin methods
            ' will run. The base string here comes from DataModelDataContext, not
            ' Common.ConnectionString.
            Dim asyncConnectionString As String = db.Connection.ConnectionString + ";Asynchronous Processing=true;"
            connection.ConnectionString = asyncConnectionString
            connection.Open()
            Dim myCommand = New SqlCommand(Pstr, connection)
            Dim asyncResult As IAsyncResult = myCommand.BeginExecuteReader(CommandBehavior.SequentialAccess)
            Dim tblRequest As New DataTable
            ' Loading into a local table drains the reader. The rows are not returned.
            tblRequest.Load(myCommand.EndExecuteReader(asyncResult), LoadOption.OverwriteChanges)

            connection.Close()
            connection.Dispose()
            Return 1
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns the first column of the first row. The result is Nothing when the query returns no
    ''' rows and DBNull when that value is NULL.
    ''' </summary>
    Public Shared Function ExecuteScaller(ByVal Pstr As String) As Object

        Try

            Dim result As Object = Nothing
            Using connection = New SqlConnection(Common.ConnectionString)
                Dim Search As New SqlCommand
                Search.Connection = connection
                Search.CommandText = Pstr
                Try
                    connection.Open()
                    result = Search.ExecuteScalar()
                    connection.Close()
                Catch ex As Exception
                    ' Closes the connection before rethrowing, so a failed command does not leave
                    ' it open until the Using block ends.
                    If Not connection.State = ConnectionState.Closed Then connection.Close()
                    Throw ex
                End Try

            End Using
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same as the overload above, but it connects with the given ConnectionString.
    ''' </summary>
    Public Shared Function ExecuteScaller(ByVal Pstr As String, ByVal ConnectionString As String) As Object

        Try

            Dim result As Object = Nothing
            Using connection = New SqlConnection(ConnectionString)
                Dim Search As New SqlCommand
                Search.Connection = connection
                Search.CommandText = Pstr
                Try

                    connection.Open()
                    result = Search.ExecuteScalar()
                    connection.Close()
                Catch ex As Exception


                    If Not connection.State = ConnectionState.Closed Then connection.Close()
                    Throw ex
                End Try

            End Using
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Computes one more than the largest PField value in TableName. For example, a maximum of 41
    ''' gives 42, and ISNULL makes an empty table give 1. An empty TableName returns 0 without
    ''' querying.
    ''' </summary>
    Public Shared Function GetNextItem(ByVal TableName As String, ByVal PField As String) As Decimal

        Try
            If TableName = "" Then
                Return 0
            End If
            Dim result As Object
            Using connection = New SqlConnection(Common.ConnectionString)
                Dim Search As New SqlCommand
                Search.Connection = connection

                ' The table and field names are joined straight into the SQL text, so they must
                ' already be valid identifiers.
                Search.CommandText = "Select ISNULL(MAX(" & PField & "),0) +1 from " & TableName


                connection.Open()
                Try

                    result = Search.ExecuteScalar()
                Catch ex As Exception

                    connection.Close()
                    Throw ex
                End Try

                connection.Close()
            End Using

            ' The scalar Object is converted to the Decimal return type here.
            Return result
        Catch ex As Exception

            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same as the overload above, but it connects with pconnectionString.
    ''' </summary>
    Public Shared Function GetNextItem(ByVal TableName As String, ByVal PField As String, ByVal pconnectionString As String) As Decimal

        Try
            If TableName = "" Then
                Return 0
            End If
            Dim result As Object
            Using connection = New SqlConnection(pconnectionString)
                Dim Search As New SqlCommand
                Search.Connection = connection

                Search.CommandText = "Select ISNULL(MAX(" & PField & "),0) +1 from " & TableName


                connection.Open()
                Try

                    result = Search.ExecuteScalar()
                Catch ex As Exception

                    connection.Close()
                    Throw ex
                End Try

                connection.Close()
            End Using
            ' This overload also maps a Nothing scalar to 1 before the Decimal conversion.
            If IsNothing(result) Then result = 1
            Return result
        Catch ex As Exception

            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds "Select {field} from {table} Where {PWhere}", for example ("Customer", "Name",
    ''' "ID=5") gives "Select Name from Customer Where ID=5". PWhere must be a condition because the
    ''' WHERE keyword is always emitted.
    ''' </summary>
    Public Overloads Shared Function FindAFieldValue(ByVal PEntityObjctName As String, ByVal PFiledName As String, ByVal PWhere As String) As Object

        Try
            Return ExecuteScaller(String.Format("Select {0} from {1} Where {2}", PFiledName, PEntityObjctName, PWhere))

        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
