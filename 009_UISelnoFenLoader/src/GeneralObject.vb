' Shared helpers for data-entry screens. They build DevExpress grid columns from a field
' dictionary, show errors in right-to-left message boxes, check and generate entity codes, and run
' SQL text against SQL Server. Exec, ExecuteScaller and GetData open and dispose their own
' connection on each call from the shared ConnectionString, which must be set first. The
' entity-code checks query through DataAccessLayer.GeneralRule instead. FindAllByEntityCode uses a
' data context created by Common.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DataAccessLayer
Imports FarsiLibrary.Utils
Imports GeneralObjects
Imports DevExpress.XtraGrid.Views.Grid

Public Class GeneralObject
    ''' <summary>
    ''' Read only by Exec, ExecuteScaller and GetData.
    ''' </summary>
    Public Shared ConnectionString As String
    Public Shared Sub GenrateColumns(ByVal PDic As Dictionary(Of String, String), ByRef PGrdView As GridView)

        Try
            If PDic Is Nothing Then Return
            ' Replaces any existing columns; a Nothing dictionary returns earlier and leaves them
            ' untouched.
            PGrdView.Columns.Clear()
            Dim TmpGrdColumn As GridColumn
            Dim TmpIndex As Integer = 0
            For Each TmpKeyValue As KeyValuePair(Of String, String) In PDic
                ' Entries keyed "ID" or valued "xxx" get no column, and VisibleIndex counts only
                ' added entries: for keys ID, A, B (value "xxx"), C, column A gets 0 and C gets 1.
                If TmpKeyValue.Value <> "xxx" And TmpKeyValue.Key <> "ID" Then
                    TmpGrdColumn = New GridColumn
                    TmpGrdColumn.Caption = TmpKeyValue.Value
                    ' Binds to the key's text before the first dot, so "Name.Text" becomes field
                    ' "Name"; a key without a dot is used whole.
                    TmpGrdColumn.FieldName = TmpKeyValue.Key.Split("."c)(0)
                    TmpGrdColumn.Visible = False
                    TmpGrdColumn.VisibleIndex = TmpIndex
                    PGrdView.Columns.Add(TmpGrdColumn)
                    TmpIndex += 1
                End If
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Shared Sub showEx(ByVal ex As Exception)
        ' Matches the SQL Server message for deleting a row that another table still references,
        ' and shows a fixed right-to-left message in its place.
        If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
            MsgBox("بدلیل داشتن سابقه اطلاعاتی امکان حذف وجود ندارد", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading)
            Return
        End If
        MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading)
    End Sub
    Public Shared Function ISValidEntity(ByVal TableName As String, ByVal ID As Decimal, ByVal Entity As Decimal, ByVal TmpAction As ObjectControl) As Boolean
        If TableName = "" Then Return False
        ' Zeroing ID on insert means any row with this EntityCode makes the code invalid; on edit
        ' the code stays valid when the row found is the record's own ID, and no row at all means
        ' the code is free.
        If TmpAction = ObjectControl.Insert Then ID = 0
        Try
            Dim TmpObject As Object = DataAccessLayer.GeneralRule.ExecuteScaller("Select ID from " & TableName & " Where EntityCode=" & Entity)
            If TmpObject Is Nothing Then Return True
            If TmpObject = ID Then Return True
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function GetNextEntityCode(ByVal TableName As String) As Decimal
        Try
            If TableName = "" Then Return 0
            ' ISNULL makes an empty table yield 1; a highest code of 41 yields 42.
            Dim TmpObject As Object = DataAccessLayer.GeneralRule.ExecuteScaller("Select ISNULL(MAX(EntityCode),0) +1 from " & TableName)
            Return CDec(TmpObject)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Sub Exec(ByVal Pstr As String)

        Try
            Using TmpCon As SqlConnection = New SqlConnection(ConnectionString)
                Dim TmpCommand As New SqlCommand()
                TmpCommand.Connection = TmpCon
                TmpCommand.CommandText = Pstr
                TmpCon.Open()
                TmpCommand.ExecuteNonQuery()
                TmpCon.Close()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Shared Function ExecuteScaller(ByVal Pstr As String) As Object
        Try
            Dim ReturnValue As Object
            Using TmpCon As SqlConnection = New SqlConnection(ConnectionString)
                Dim TmpCommand As New SqlCommand()
                TmpCommand.Connection = TmpCon
                TmpCommand.CommandText = Pstr
                TmpCon.Open()
                ReturnValue = TmpCommand.ExecuteScalar
                TmpCon.Close()
            End Using
            Return ReturnValue

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function GetData(ByVal Pstr As String) As DataTable
        Try
            Dim TmpDataTable As New DataTable
            Using TmpCon As SqlConnection = New SqlConnection(ConnectionString)
                Dim TmpCommand As New SqlCommand()
                TmpCommand.Connection = TmpCon
                TmpCommand.CommandText = Pstr
                TmpCon.Open()
                ' Load reads every row before the connection closes, so the returned table needs
                ' no open connection.
                TmpDataTable.Load(TmpCommand.ExecuteReader(), LoadOption.OverwriteChanges)
                TmpCon.Close()
                Return TmpDataTable
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function FindAllByEntityCode(Of ObjectType)(ByVal PEntityCode As String, ByVal PObjectType As String) As List(Of ObjectType)
        Try
            Dim TmpCommon As New Common
            Dim TmpDB As DataModelDataContext = TmpCommon.CreateInsnatnceObjectFromSprcified(Common.DataContextName)
            Dim TmpObject As Object = TmpCommon.CreateInsnatnceObjectFromSprcified(PObjectType)
            ' Reflection on an instance of the named type decides whether an EntityCode filter
            ' applies; types without that property yield Nothing, not an empty list.
            If TmpObject.GetType().GetProperty("EntityCode") IsNot Nothing Then
                ' PEntityCode goes in as the {0} argument of ExecuteQuery, while PObjectType is
                ' joined into the text as the table name.
                Return TmpDB.ExecuteQuery(Of ObjectType)("Select * from " & PObjectType & " Where EntityCode={0}", PEntityCode).ToList()
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
